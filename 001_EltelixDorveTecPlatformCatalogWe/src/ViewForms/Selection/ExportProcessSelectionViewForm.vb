' Loads one export process selection record and exposes its record type, as RECORDTYPENAME and
' RECORDTYPEID, on ExportProcessSelectionViewFormData. The form class provides the spec id and a
' request from CreateRequest. LoadData(recordId) validates the id, sets it on that request and
' defers to LoadData(request), which obtains the data object from DataFormServices.GetFormData.
' SetValues copies each field only when the item yields it.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.Selection

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessSelectionViewForm
		Private Sub New()
		End Sub		
		
		Private Shared ReadOnly _specId As Guid = New Guid("c8143460-dfb4-4f89-81dd-a65d6c120a3a")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The id is validated before the request is built, so an id that fails the check never
		''' reaches the request overload.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ExportProcessSelectionViewFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ExportProcessSelectionViewFormData
            Return DataFormServices.GetFormData(Of ExportProcessSelectionViewFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessSelectionViewFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' A Nothing reply or a reply without a DataFormItem leaves both properties Nothing.
		''' </summary>
		Public Sub New(reply As  DataFormLoadReply)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(dataFormItemXml As System.String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ExportProcessSelectionViewForm.SpecId
			End Get
		End Property
		
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim RECORDTYPENAMEValue As System.String = Nothing
			RECORDTYPENAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPENAME", RECORDTYPENAMEValue) then
				Me.RECORDTYPENAME = RECORDTYPENAMEValue
			End If
					
			' RECORDTYPEID is nullable and assigned only when the lookup returns True, so an
			' absent field gives Nothing, not the local's Guid.Empty.
			Dim RECORDTYPEIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", RECORDTYPEIDValue) then
				Me.RECORDTYPEID = RECORDTYPEIDValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property RECORDTYPENAME As System.String
			
		Public Property RECORDTYPEID As System.Guid?
					
	End Class
End Namespace
