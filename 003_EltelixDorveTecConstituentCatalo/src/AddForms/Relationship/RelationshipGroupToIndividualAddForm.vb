' Defines the static entry point for a group-to-individual relationship add form.
' CreateLoadRequest stamps a request with the shared spec id, and the string overload of LoadData
' sets the context record before sending. The request overload returns a
' RelationshipGroupToIndividualAddFormData from DataFormServices.GetFormData.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace AddForms.Relationship

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToIndividualAddForm

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Private so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
            'empty
        End Sub

        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds a fresh request on each call, so changes a caller made to an earlier request are
        ''' not carried over.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As RelationshipGroupToIndividualAddFormData
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.ContextRecordID = contextRecordId
            Return LoadData(provider, req)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipGroupToIndividualAddFormData
            Return DataFormServices.GetFormData(Of RelationshipGroupToIndividualAddFormData)(provider, request)
        End Function

    End Class

End Namespace
