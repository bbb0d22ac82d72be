' Static loader for a second individual-to-individual relationship edit form, built the same way
' as RelationshipIndividualToIndividualEditForm. Its requests carry this class's own spec ID, and
' its results are typed as RelationshipIndividualToIndividualEditForm2Data.
Option Strict On
Option Explicit On
Imports System
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm2
        ''' <summary>
        ''' The private constructor leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
        End Sub
        Private Shared ReadOnly _specId As New Guid("")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Both LoadData paths build on this request, so they share the same spec ID.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sets RecordID on a new request and defers to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToIndividualEditForm2Data
            Dim req As DataFormLoadRequest
            req = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function

        ''' <summary>
        ''' Passes the caller's request unchanged to DataFormServices.GetFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipIndividualToIndividualEditForm2Data
            Return DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToIndividualEditForm2Data)(provider, request)
        End Function
    End Class
End Namespace
