' Loads the relationship configuration edit form. It holds the form's spec ID and turns a record
' ID into a load request, which DataFormServices answers with a
' RelationshipConfigurationEditFormData.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.RelationshipConfiguration
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationEditForm

        Private Shared ReadOnly _specId As New Guid("afcd9673-0d32-4502-8d3a-c4eda1d133ff")

        ''' <summary>
        ''' The constructor is private because the class exposes only shared members and is never
        ''' instantiated.
        ''' </summary>
        Private Sub New()

            MyBase.New
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds a request for this spec, sets its RecordID, then calls the request overload, so
        ''' both LoadData paths end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As RelationshipConfigurationEditFormData

            Dim request As ServiceProxy.DataFormLoadRequest
            request = RelationshipConfigurationEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return RelationshipConfigurationEditForm.LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As RelationshipConfigurationEditFormData

            Return DataFormServices.GetFormData(Of RelationshipConfigurationEditFormData)(provider, request)
        End Function
    End Class
End Namespace
