' Loads one record of a view data form from the web service and turns the reply into typed
' properties. ImportProcessViewForm holds the form's spec id and builds load requests for it. Its
' LoadData calls go through DataFormServices, which returns an ImportProcessViewFormData. That
' data class reports the same spec id through DataFormInstanceID and, in SetValues, copies each
' named field of the returned DataFormItem into a matching property. A field that is absent from
' the item leaves its property untouched, so on a new instance it stays Nothing.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ImportProcess
	
	''' <summary>
	''' Only shared members are used; the private constructor keeps callers from creating instances.
	''' </summary>
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class ImportProcessViewForm
		
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Identifies this form's spec to the service; DataFormInstanceID on the data class returns
		''' the same value, so both sides of a load agree on the form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("faab38a5-ab85-4ac8-87e2-859f782e2160")
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Returns a request bound to this spec with no record set; callers needing further request
		''' settings can fill them in before passing it to the request overload of LoadData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Checks the record id with ValidateRecordId before any request is built, then sets it on
		''' a fresh request from CreateRequest and hands off to the overload below.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' The request is expected to carry the spec id and record id already; DataFormServices
		''' performs the load and returns the result typed as ImportProcessViewFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ImportProcessViewFormData
			Return DataFormServices.GetFormData(Of ImportProcessViewFormData)(provider, request)
		End Function
	End Class
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class ImportProcessViewFormData
		Inherits ViewFormData
		
		Public Sub New()
		End Sub
		
		''' <summary>
		''' A null reply, or a reply without a DataFormItem, gives an instance whose properties all
		''' remain Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If (reply Is Nothing OrElse reply.DataFormItem Is Nothing) Then
				Return
			End If
			SetValues(reply.DataFormItem)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ImportProcessViewForm.SpecId
			End Get
		End Property
		
		Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Private _DESCRIPTION As String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property
		
		Private _FILENAME As String
		Public Property FILENAME() As String
			Get
				Return _FILENAME
			End Get
			Set
				_FILENAME = value
			End Set
		End Property
		
		Private _BATCHTEMPLATEID As Nullable(Of Guid)
		Public Property BATCHTEMPLATEID() As Nullable(Of Guid)
			Get
				Return _BATCHTEMPLATEID
			End Get
			Set
				_BATCHTEMPLATEID = value
			End Set
		End Property
		
		Private _BATCHTEMPLATE As String
		Public Property BATCHTEMPLATE() As String
			Get
				Return _BATCHTEMPLATE
			End Get
			Set
				_BATCHTEMPLATE = value
			End Set
		End Property
		
		Private _BUSINESSPROCESSCATALOGID As Nullable(Of Guid)
		Public Property BUSINESSPROCESSCATALOGID() As Nullable(Of Guid)
			Get
				Return _BUSINESSPROCESSCATALOGID
			End Get
			Set
				_BUSINESSPROCESSCATALOGID = value
			End Set
		End Property
		
		Private _LASTBUSINESSPROCESSSTATUSID As Nullable(Of Guid)
		Public Property LASTBUSINESSPROCESSSTATUSID() As Nullable(Of Guid)
			Get
				Return _LASTBUSINESSPROCESSSTATUSID
			End Get
			Set
				_LASTBUSINESSPROCESSSTATUSID = value
			End Set
		End Property
		
		Private _LASTEXCEPTIONCOUNT As Nullable(Of Integer)
		Public Property LASTEXCEPTIONCOUNT() As Nullable(Of Integer)
			Get
				Return _LASTEXCEPTIONCOUNT
			End Get
			Set
				_LASTEXCEPTIONCOUNT = value
			End Set
		End Property
		
		Private _LASTBATCHID As Nullable(Of Guid)
		Public Property LASTBATCHID() As Nullable(Of Guid)
			Get
				Return _LASTBATCHID
			End Get
			Set
				_LASTBATCHID = value
			End Set
		End Property
		
		Private _LASTBATCHNUMBER As String
		Public Property LASTBATCHNUMBER() As String
			Get
				Return _LASTBATCHNUMBER
			End Get
			Set
				_LASTBATCHNUMBER = value
			End Set
		End Property
		
		Private _PARAMETERSID As Nullable(Of Guid)
		Public Property PARAMETERSID() As Nullable(Of Guid)
			Get
				Return _PARAMETERSID
			End Get
			Set
				_PARAMETERSID = value
			End Set
		End Property
		
		''' <summary>
		''' Copies each field by its upper-case name into the matching property; a property is
		''' written only when TryGetValueForPropertyAssignment reports success, so fields missing
		''' from the item keep whatever value the property already had.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim dffv As DataFormFieldValue = Nothing
			Dim v As Object = Nothing
			
			Dim tempStringVariable As String = Nothing
			Dim tempGuidVariable As Guid
			
			' Each temporary is reset before its lookup so that the value from the previous field
			' is never the starting value of the next.
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempStringVariable) Then
				Me.NAME = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStringVariable) Then
				Me.DESCRIPTION = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", tempStringVariable) Then
				Me.FILENAME = tempStringVariable
			End If
			
			' Guid fields share one Guid temporary; when found, the plain Guid is stored into the
			' nullable property, so a found field always produces a non-null value, while a
			' missing one stays Nothing rather than Guid.Empty.
			tempGuidVariable = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", tempGuidVariable) Then
				Me.BATCHTEMPLATEID = tempGuidVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATE", tempStringVariable) Then
				Me.BATCHTEMPLATE = tempStringVariable
			End If
			
			tempGuidVariable = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", tempGuidVariable) Then
				Me.BUSINESSPROCESSCATALOGID = tempGuidVariable
			End If
			
			tempGuidVariable = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LASTBUSINESSPROCESSSTATUSID", tempGuidVariable) Then
				Me.LASTBUSINESSPROCESSSTATUSID = tempGuidVariable
			End If
			
			' The exception count is read from the raw field value instead of through
			' TryGetValueForPropertyAssignment, which lets it take both string and non-string
			' forms.
			v = Nothing
			dffv = Nothing
			If dfi.TryGetValue("LASTEXCEPTIONCOUNT", dffv) Then
				If dffv IsNot Nothing Then
					v = dffv.Value
					' Nothing and DBNull leave the property unchanged; a string goes through
					' DataListUtility.DataListStringValueToInt, and any other value is cast, so a
					' boxed Integer 3 becomes 3.
					If v IsNot Nothing AndAlso v IsNot DBNull.Value Then
						If TypeOf v Is String Then
							Me.LASTEXCEPTIONCOUNT = DataListUtility.DataListStringValueToInt(CType(v, String))
						Else
							Me.LASTEXCEPTIONCOUNT = CType(v, Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			tempGuidVariable = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LASTBATCHID", tempGuidVariable) Then
				Me.LASTBATCHID = tempGuidVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTBATCHNUMBER", tempStringVariable) Then
				Me.LASTBATCHNUMBER = tempStringVariable
			End If
			
			tempGuidVariable = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", tempGuidVariable) Then
				Me.PARAMETERSID = tempGuidVariable
			End If
			
		End Sub
		
		''' <summary>
		''' Lets code holding only the ViewFormData base type fill these properties through
		''' SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
