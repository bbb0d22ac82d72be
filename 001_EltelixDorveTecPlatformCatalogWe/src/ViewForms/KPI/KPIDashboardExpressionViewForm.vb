' Loads one record of a view data form whose only field is the context record name.
' KPIDashboardExpressionViewForm supplies the spec id and builds requests, and LoadData sends them
' through DataFormServices. KPIDashboardExpressionViewFormData receives the returned DataFormItem
' and copies CONTEXTRECORDNAME into its property.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.KPI
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class KPIDashboardExpressionViewForm
		
		Private Sub New()
		End Sub
		
		Private Shared ReadOnly _specId As Guid = New Guid("08b6862b-02f1-4386-9ab2-e3fe448c7663")
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' ValidateRecordId runs before the request is built; the id is then set on a request from
		''' CreateRequest and passed to the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIDashboardExpressionViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As KPIDashboardExpressionViewFormData
			Return DataFormServices.GetFormData(Of KPIDashboardExpressionViewFormData)(provider, request)
		End Function
	End Class
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class KPIDashboardExpressionViewFormData
		Inherits ViewFormData
		
		Public Sub New()
		End Sub
		
		''' <summary>
		''' A missing reply or DataFormItem leaves CONTEXTRECORDNAME as Nothing.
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
		
		''' <summary>
		''' Returns the form class's spec id, so the data and the form agree on which spec they
		''' belong to.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return KPIDashboardExpressionViewForm.SpecId
			End Get
		End Property
		
		Private _CONTEXTRECORDNAME As String
		Public Property CONTEXTRECORDNAME() As String
			Get
				Return _CONTEXTRECORDNAME
			End Get
			Set
				_CONTEXTRECORDNAME = value
			End Set
		End Property
		
		''' <summary>
		''' The property is assigned only when the field is found, so an absent field keeps the
		''' current value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim dffv As DataFormFieldValue = Nothing
			Dim v As Object = Nothing
			
			Dim tempStringVariable As String = Nothing
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONTEXTRECORDNAME", tempStringVariable) Then
				Me.CONTEXTRECORDNAME = tempStringVariable
			End If
			
		End Sub
		
		''' <summary>
		''' Sends a DataFormItem given through the base type into SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
