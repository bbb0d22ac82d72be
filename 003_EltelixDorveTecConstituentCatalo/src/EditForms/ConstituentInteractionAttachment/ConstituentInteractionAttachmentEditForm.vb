' Loads the saved values of one record for the edit form whose identifier is held in SpecId.
' CreateLoadRequest builds a load request bound to that identifier. The record-ID overload of
' LoadData fills in RecordID and passes the request to the other overload, which hands it to the
' library's GetFormData to get a typed ConstituentInteractionAttachmentEditFormData.
Namespace EditForms.ConstituentInteractionAttachment
<System.CodeDom.Compiler.GeneratedCode("SyneTro","2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentEditForm
        ''' <summary>
        ''' The private constructor stops instances from being created, since every member of the
        ''' class is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As System.Guid 

            Public Shared ReadOnly Property SpecId() As System.Guid 
            Get
                Return _specId
            End Get
        End Property

            Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest 
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(
            ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, 
            ByVal recordID As String
        ) As ConstituentInteractionAttachmentEditFormData

            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' RecordID chooses which record is loaded; callers that must set other request fields
            ' can build the request themselves and call the request overload directly.
            request.RecordID = recordID
            Return LoadData(provider, request)

        End Function
        
        Public Shared Function LoadData(
            ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, 
            ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ) As ConstituentInteractionAttachmentEditFormData

            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionAttachmentEditFormData)(provider, request)
        End Function
    End Class
End Namespace
