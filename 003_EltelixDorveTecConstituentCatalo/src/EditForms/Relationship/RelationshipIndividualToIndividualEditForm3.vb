' Acts as a static entry point for loading data for the third version of the
' individual-to-individual relationship edit form. It holds one spec ID and uses it to build load
' requests through DataFormServices.CreateDataFormLoadRequest. Each LoadData overload then has
' DataFormServices.GetFormData fill a RelationshipIndividualToIndividualEditForm3Data.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace EditForms.Relationship


    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm3

        ''' <summary>
        ''' Declared Shared ReadOnly and returned unchanged by SpecId and CreateLoadRequest, so
        ''' every request from this class names the same form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        Private Sub New()
            ' prevent instantiation
        End Sub


        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property


        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Dim retVal As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            retVal = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
            Return retVal
        End Function

        ''' <summary>
        ''' Builds a request for this spec, fills in the record ID, then hands off to the request
        ''' overload so both paths load the same way.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToIndividualEditForm3Data
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function

        ''' <summary>
        ''' Use this overload when the caller needs to set more on the request than the record ID
        ''' before loading.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToIndividualEditForm3Data
            Dim retVal As RelationshipIndividualToIndividualEditForm3Data
            retVal = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToIndividualEditForm3Data)(provider, request)
            Return retVal
        End Function

    End Class

End Namespace
