' Loads the read-only KPI view form from the web service and turns its reply into a typed data
' object. KPIViewForm is a static entry point. Its record-id LoadData validates the id, builds a
' load request tagged with the form's spec id, and passes it to the request overload, which asks
' DataFormServices for a KPIViewFormData. KPIViewFormData copies each named field out of the
' returned DataFormItem in SetValues and reports the same spec id through DataFormInstanceID, so
' the data object and the form stay tied together. No save mapping is defined here; the data
' object only reads.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.Xml

Namespace ViewForms.KPI

#Region "Form Service Methods"
	
	''' <summary>
	''' The class holds shared members only, and the private constructor below blocks instances, so
	''' every call goes through the static members.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIViewForm

		Private Sub New()
		End Sub

		''' <summary>
		''' This spec id identifies the form to the service. CreateRequest stamps it on each request
		''' and KPIViewFormData.DataFormInstanceID returns it, so a change here retargets both.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("fb24d918-55bf-42d0-85d9-96125aafcb15")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Builds a load request bound to this form's spec id. Callers still need to set RecordID
		''' before loading, as the record-id LoadData overload does.
		''' </summary>
		Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordId As String) As KPIViewFormData

			' Validation runs before any request is created, so a bad id fails before a request
			' object exists.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId

			' Hands off to the request overload so both entry points share one load path.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Takes a request the caller has already built, which lets callers adjust it beyond
		''' RecordID before the typed result comes back.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) As KPIViewFormData

			Return DataFormServices.GetFormData(Of KPIViewFormData)(provider, request)

        End Function


	End Class
#End Region

#Region "ViewFormData/DataFormItem constructor sets and save sets"

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIViewFormData
		Inherits ViewFormData


		#Region "KPIViewFormData Declarations - (Field / WebServicesProperty Attribute Name)"
		''' <summary>
		''' Nullable fields let an absent value stay Nothing rather than collapsing to Guid.Empty,
		''' False or a default date.
		''' </summary>
		Private _SYSTEMRECORDID As Guid?
		Private _DESCRIPTION As String
		Private _AUTHOR As String
		Private _DATEADDED As DateTime?
		Private _DATECHANGED As DateTime?
		Private _CONTEXTRECORDTYPENAME As String
		Private _IMPLEMENTATION As String
		Private _SECURITYUIFOLDER As String
		Private _INSTALLEDPRODUCTLIST As String
		Private _INSTALLED As Boolean?
		#End Region

		#Region "KPIViewFormData WebServicesProperty Attributes - (Parameter Direction / IsKey / DataForm Size / DataFormDefault / IsSystemProperty / IsReadOnly)"

		#End Region


		#Region "KPIViewFormData Properties (Name and Type) - (Field picklist attribute)"
        Public Property SYSTEMRECORDID() As Guid? 

            Get
                Return _SYSTEMRECORDID
            End Get
            Set(ByVal value As Guid?)
                _SYSTEMRECORDID = value
            End Set
        End Property

        Public Property DESCRIPTION() As String 

            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property AUTHOR() As String 

            Get
                Return _AUTHOR
            End Get
            Set(ByVal value As String)
                _AUTHOR = value
            End Set
        End Property

        Public Property DATEADDED() As DateTime? 

            Get
                Return _DATEADDED
            End Get
            Set(ByVal value As DateTime?)
                _DATEADDED = value
            End Set
        End Property

        Public Property DATECHANGED() As DateTime? 

            Get
                Return _DATECHANGED
            End Get
            Set(ByVal value As DateTime?)
                _DATECHANGED = value
            End Set
        End Property

        Public Property CONTEXTRECORDTYPENAME() As String 

            Get
                Return _CONTEXTRECORDTYPENAME
            End Get
            Set(ByVal value As String)
                _CONTEXTRECORDTYPENAME = value
            End Set
        End Property

        Public Property IMPLEMENTATION() As String 

            Get
                Return _IMPLEMENTATION
            End Get
            Set(ByVal value As String)
                _IMPLEMENTATION = value
            End Set
        End Property

        Public Property SECURITYUIFOLDER() As String 

            Get
                Return _SECURITYUIFOLDER
            End Get
            Set(ByVal value As String)
                _SECURITYUIFOLDER = value
            End Set
        End Property

        Public Property INSTALLEDPRODUCTLIST() As String 

            Get
                Return _INSTALLEDPRODUCTLIST
            End Get
            Set(ByVal value As String)
                _INSTALLEDPRODUCTLIST = value
            End Set
        End Property

        Public Property INSTALLED() As Boolean? 

            Get
                Return _INSTALLED
            End Get
            Set(ByVal value As Boolean?)
                _INSTALLED = value
            End Set
        End Property
        #End Region

        #Region "KPIViewFormData Constructors - (New ViewFormData, ViewFormData from Response, ViewFormData from ViewFormItemXML)"

		Public Sub New()
		End Sub
		''' <summary>
		''' The object is filled only when both the reply and its DataFormItem exist; otherwise
		''' every property stays Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region

		#Region "KPIViewFormData DataFormInstanceID Override - (Returns DataForm SpecID)"
		''' <summary>
		''' Returns KPIViewForm's spec id, tying this data object to that form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid

			Get
				Return KPIViewForm.SpecID
			End Get
		End Property
		#End Region

		#Region "KPIViewFormData SetValues (from DataFormItem) - (Property Copy from DataFormItem)"

		''' <summary>
		''' Copies each field by its service name. A property is written only when its lookup
		''' returns True, so a missing field keeps its earlier value, which is Nothing on a fresh
		''' instance.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim objectValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim dateValue As Date? = Nothing
			Dim boolValue As Boolean
			Dim guidValue As Guid

			' Each scratch value is reset before its lookup so that it starts from a known
			' default.
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", guidValue) Then
				Me.SYSTEMRECORDID = guidValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
				Me.DESCRIPTION = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringValue) Then
				Me.AUTHOR = stringValue
			End If

			If dfi.TryGetValueForPropertyAssignment("DATEADDED", dateValue) Then
				Me.DATEADDED = dateValue
			End If

			If dfi.TryGetValueForPropertyAssignment("DATECHANGED", dateValue) Then
				Me.DATECHANGED = dateValue
			End If

			' CONTEXTRECORDTYPENAME is read as a raw DataFormFieldValue rather than through
			' TryGetValueForPropertyAssignment. A Nothing or DBNull value leaves the property
			' untouched, and a String value is assigned directly.
			objectValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("CONTEXTRECORDTYPENAME", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							Me.CONTEXTRECORDTYPENAME = CType(objectValue, String)
						Else
							' A value that is not a String is handed to the String property as it
							' is, relying on Visual Basic's late conversion to String.
							Me.CONTEXTRECORDTYPENAME = objectValue
						End If
					End If
				End If
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", stringValue) Then
				Me.IMPLEMENTATION = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", stringValue) Then
				Me.SECURITYUIFOLDER = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", stringValue) Then
				Me.INSTALLEDPRODUCTLIST = stringValue
			End If

			' INSTALLED is read into a plain Boolean and then stored in the nullable property. A
			' found value yields True or False, and a missing one leaves Nothing.
			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("INSTALLED", boolValue) Then
				Me.INSTALLED = boolValue
			End If

		End Sub
        #End Region


        #Region "KPIViewFormData SetValuesFromDataFormItem - (Copys values from DataFormItem Xml)"

        ''' <summary>
        ''' Routes a DataFormItem handed to this override through the same SetValues mapping that
        ''' the reply constructor uses.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region

        #Region "KPIViewFormData BuildItemListForSave - (Gets an item set for Save function)"

        #End Region


	End Class
#End Region

#Region "SubFormData Declaration if any"
			
#End Region

End Namespace
