' Loads one record for this form's spec id through the data form service and copies seven string
' fields onto SearchListApiViewDataFormData. The fields cover Web API client assembly, namespace
' and class names, workflow activity assembly and namespace, and BIZOPSOALURL. Control runs from
' LoadData(recordId) through CreateRequest to LoadData(request), which has
' DataFormServices.GetFormData build the data object. The data object is then filled by SetValues,
' reached either from the reply constructor or from the SetValuesFromDataFormItem override.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.SearchList

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListApiViewDataForm
		''' <summary>
		''' Private so no instance of the form class can be created; it only offers Shared members.
		''' </summary>
		Private Sub New()
		End Sub		
		
		''' <summary>
		''' CreateRequest and the data class's DataFormInstanceID both read this one value, so a
		''' request and the object loaded by it always refer to the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("7f47941b-f475-4ebc-908a-7105df00f6a1")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Checks the id, builds a fresh request for this form and stamps the id on it, then reuses
		''' the request overload, so both entry points end in the same GetFormData call.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As SearchListApiViewDataFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		''' <summary>
		''' Callers that need to change a request from CreateRequest before sending it can call this
		''' overload directly. The type argument tells GetFormData which data class to return.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As SearchListApiViewDataFormData
            Return DataFormServices.GetFormData(Of SearchListApiViewDataFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListApiViewDataFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' A Nothing reply, or one without a DataFormItem, leaves all seven properties as Nothing.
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
				Return SearchListApiViewDataForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each field is copied only when TryGetValueForPropertyAssignment returns True. A field
		''' the item lacks keeps the property's current value, which is Nothing on a new object. No
		''' lookup depends on another, so their order does not matter.
		''' </summary>
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim WEBAPICLIENTASSEMBLYNAMEValue As System.String = Nothing
			WEBAPICLIENTASSEMBLYNAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTASSEMBLYNAME", WEBAPICLIENTASSEMBLYNAMEValue) then
				Me.WEBAPICLIENTASSEMBLYNAME = WEBAPICLIENTASSEMBLYNAMEValue
			End If
					
			Dim WEBAPICLIENTNAMESPACEValue As System.String = Nothing
			WEBAPICLIENTNAMESPACEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTNAMESPACE", WEBAPICLIENTNAMESPACEValue) then
				Me.WEBAPICLIENTNAMESPACE = WEBAPICLIENTNAMESPACEValue
			End If
					
			Dim WEBAPICLIENTSEARCHLISTCLASSValue As System.String = Nothing
			WEBAPICLIENTSEARCHLISTCLASSValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTSEARCHLISTCLASS", WEBAPICLIENTSEARCHLISTCLASSValue) then
				Me.WEBAPICLIENTSEARCHLISTCLASS = WEBAPICLIENTSEARCHLISTCLASSValue
			End If
					
			Dim WEBAPICLIENTFILTERCLASSValue As System.String = Nothing
			WEBAPICLIENTFILTERCLASSValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTFILTERCLASS", WEBAPICLIENTFILTERCLASSValue) then
				Me.WEBAPICLIENTFILTERCLASS = WEBAPICLIENTFILTERCLASSValue
			End If
					
			Dim WORKFLOWACTIVITYASSEMBLYNAMEValue As System.String = Nothing
			WORKFLOWACTIVITYASSEMBLYNAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYASSEMBLYNAME", WORKFLOWACTIVITYASSEMBLYNAMEValue) then
				Me.WORKFLOWACTIVITYASSEMBLYNAME = WORKFLOWACTIVITYASSEMBLYNAMEValue
			End If
					
			Dim WORKFLOWACTIVITYNAMESPACEValue As System.String = Nothing
			WORKFLOWACTIVITYNAMESPACEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYNAMESPACE", WORKFLOWACTIVITYNAMESPACEValue) then
				Me.WORKFLOWACTIVITYNAMESPACE = WORKFLOWACTIVITYNAMESPACEValue
			End If
					
			Dim BIZOPSOALURLValue As System.String = Nothing
			BIZOPSOALURLValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("BIZOPSOALURL", BIZOPSOALURLValue) then
				Me.BIZOPSOALURL = BIZOPSOALURLValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		''' <summary>
		''' As an override, it is reached through a ViewFormData reference too, and it routes to the
		''' same SetValues as the reply constructor.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property WEBAPICLIENTASSEMBLYNAME As System.String
			
		Public Property WEBAPICLIENTNAMESPACE As System.String
			
		Public Property WEBAPICLIENTSEARCHLISTCLASS As System.String
			
		Public Property WEBAPICLIENTFILTERCLASS As System.String
			
		Public Property WORKFLOWACTIVITYASSEMBLYNAME As System.String
			
		Public Property WORKFLOWACTIVITYNAMESPACE As System.String
			
		Public Property BIZOPSOALURL As System.String
					
	End Class
End Namespace
