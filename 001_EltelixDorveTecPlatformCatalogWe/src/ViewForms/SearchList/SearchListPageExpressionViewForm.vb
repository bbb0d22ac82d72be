' Loads one search list page expression record by its record id and exposes its NAME and
' SHOWSETTINGS fields on SearchListPageExpressionViewFormData. The form class supplies the spec id
' and the load request. LoadData validates the id, fills the request and lets DataFormServices
' build the data object, and SetValues then copies each field the item provides.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.SearchList

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListPageExpressionViewForm
		Private Sub New()
		End Sub		
		
		Private Shared ReadOnly _specId As Guid = New Guid("c8a4d2ca-c7e6-418b-8bd1-faf5d7ec1bb6")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Validation happens before the request exists; the request overload then does the actual
		''' load.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As SearchListPageExpressionViewFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As SearchListPageExpressionViewFormData
            Return DataFormServices.GetFormData(Of SearchListPageExpressionViewFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListPageExpressionViewFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' With no reply or no DataFormItem, NAME and SHOWSETTINGS both stay Nothing.
		''' </summary>
		Public Sub New(reply As  DataFormLoadReply)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(dataFormItemXml As System.String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Returns the same spec id the form class loads with, tying each data object to its form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return SearchListPageExpressionViewForm.SpecId
			End Get
		End Property
		
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim NAMEValue As System.String = Nothing
			NAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("NAME", NAMEValue) then
				Me.NAME = NAMEValue
			End If
					
			' The local starts False, but SHOWSETTINGS is a Boolean? assigned only on a successful
			' lookup. It can therefore hold three states: Nothing when the item has no value, or
			' the True or False it does supply.
			Dim SHOWSETTINGSValue As System.Boolean = False
			
			If dfi.TryGetValueForPropertyAssignment("SHOWSETTINGS", SHOWSETTINGSValue) then
				Me.SHOWSETTINGS = SHOWSETTINGSValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property NAME As System.String
			
		Public Property SHOWSETTINGS As System.Boolean?
					
	End Class
End Namespace
