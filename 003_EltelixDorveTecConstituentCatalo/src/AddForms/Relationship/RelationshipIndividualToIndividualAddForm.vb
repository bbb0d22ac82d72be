' Static entry point for an add form relating two individuals. It keeps the form's spec ID and
' builds load requests from it. LoadData either places a context record ID on a new request or
' accepts a ready one, then has DataFormServices return the typed form data.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Relationship
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualAddForm
        Private Shared ReadOnly _specId As New Guid("{8425c4a4-18d6-4fbe-92a5-befc3cb334f8}")

        ''' <summary>
        ''' The private constructor means the class is used only through its Shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' This overload sets ContextRecordID on a request that already carries this form's spec
        ''' ID, then hands it to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToIndividualAddFormData
            Dim dfr As DataFormLoadRequest = CreateLoadRequest(provider)
            dfr.ContextRecordID = contextRecordId

            Return LoadData(provider, dfr)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipIndividualToIndividualAddFormData
            Return DataFormServices.GetFormData(Of RelationshipIndividualToIndividualAddFormData)(provider, request)
        End Function

    End Class

End Namespace
