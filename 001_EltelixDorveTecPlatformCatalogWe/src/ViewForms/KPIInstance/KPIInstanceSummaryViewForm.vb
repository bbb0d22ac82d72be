' Loads the KPI instance summary view form and maps its reply into a typed object holding a
' decimal-place count and a currency field id. KPIInstanceSummaryViewForm validates a record id,
' builds a load request carrying the form's spec id, and asks DataFormServices for the data.
' KPIInstanceSummaryViewFormData copies the two fields out of the returned DataFormItem and
' reports the same spec id through DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.Xml

Namespace ViewForms.KPIInstance

#Region "Form Service Methods"
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIInstanceSummaryViewForm

		Private Sub New()
		End Sub

		''' <summary>
		''' CreateRequest and the data class's DataFormInstanceID share this spec id, so changing it
		''' here retargets both.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("3a232c73-2644-440c-9203-d36600091ab7")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' The record-id entry point validates first, then sets RecordID on a fresh request and
		''' reuses the request overload.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordId As String) As KPIInstanceSummaryViewFormData

			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId

			Return LoadData(provider, request)
		End Function

		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) As KPIInstanceSummaryViewFormData

			Return DataFormServices.GetFormData(Of KPIInstanceSummaryViewFormData)(provider, request)

        End Function


	End Class
#End Region

#Region "ViewFormData/DataFormItem constructor sets and save sets"

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KPIInstanceSummaryViewFormData
		Inherits ViewFormData


		#Region "KPIInstanceSummaryViewFormData Declarations - (Field / WebServicesProperty Attribute Name)"
		''' <summary>
		''' A Byte? holds 0 to 255 and stays Nothing when the service sends no value.
		''' </summary>
		Private _DECIMALPLACES As Byte?
		Private _CURRENCYFIELDID As String
		#End Region

		#Region "KPIInstanceSummaryViewFormData WebServicesProperty Attributes - (Parameter Direction / IsKey / DataForm Size / DataFormDefault / IsSystemProperty / IsReadOnly)"

		#End Region


		#Region "KPIInstanceSummaryViewFormData Properties (Name and Type) - (Field picklist attribute)"
        Public Property DECIMALPLACES() As Byte? 

            Get
                Return _DECIMALPLACES
            End Get
            Set(ByVal value As Byte?)
                _DECIMALPLACES = value
            End Set
        End Property

        Public Property CURRENCYFIELDID() As String 

            Get
                Return _CURRENCYFIELDID
            End Get
            Set(ByVal value As String)
                _CURRENCYFIELDID = value
            End Set
        End Property
        #End Region

        #Region "KPIInstanceSummaryViewFormData Constructors - (New ViewFormData, ViewFormData from Response, ViewFormData from ViewFormItemXML)"

		Public Sub New()
		End Sub
		''' <summary>
		''' A missing reply or a missing DataFormItem leaves both properties Nothing instead of
		''' raising an error.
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

		#Region "KPIInstanceSummaryViewFormData DataFormInstanceID Override - (Returns DataForm SpecID)"
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid

			Get
				Return KPIInstanceSummaryViewForm.SpecID
			End Get
		End Property
		#End Region

		#Region "KPIInstanceSummaryViewFormData SetValues (from DataFormItem) - (Property Copy from DataFormItem)"

		''' <summary>
		''' Each property is set only when its lookup succeeds. For example, a reply with
		''' DECIMALPLACES 2 and no CURRENCYFIELDID gives DECIMALPLACES = 2 and CURRENCYFIELDID =
		''' Nothing on a new instance.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim objectValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim ubyteValue As Byte
			Dim dateValue As Date?

			' The Byte scratch value starts at 0, but only a successful lookup copies it into the
			' nullable property. A stored 0 therefore always came from the service and never marks
			' a missing value.
			ubyteValue = 0
			If dfi.TryGetValueForPropertyAssignment("DECIMALPLACES", ubyteValue) Then
				Me.DECIMALPLACES = ubyteValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CURRENCYFIELDID", stringValue) Then
				Me.CURRENCYFIELDID = stringValue
			End If

		End Sub
        #End Region


        #Region "KPIInstanceSummaryViewFormData SetValuesFromDataFormItem - (Copys values from DataFormItem Xml)"

        ''' <summary>
        ''' Sends a DataFormItem handed to this override through the same SetValues mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region

        #Region "KPIInstanceSummaryViewFormData BuildItemListForSave - (Gets an item set for Save function)"

        #End Region


	End Class
#End Region

#Region "SubFormData Declaration if any"
			
#End Region

End Namespace
