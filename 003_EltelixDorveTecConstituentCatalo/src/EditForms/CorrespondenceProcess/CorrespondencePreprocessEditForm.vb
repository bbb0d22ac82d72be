' Provides the static loader for the correspondence preprocess edit form. LoadData with a record
' ID builds a request from the shared spec ID, sets RecordID and passes it to
' DataFormServices.GetFormData, which returns CorrespondencePreprocessEditFormData.
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondencePreprocessEditForm
        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' The private constructor keeps the class to its Shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Only the recordID overload sets RecordID, so a caller using the request overload must
        ''' set it first.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondencePreprocessEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondencePreprocessEditFormData
            Return DataFormServices.GetFormData(Of CorrespondencePreprocessEditFormData)(provider, request)
        End Function
    End Class
End Namespace
