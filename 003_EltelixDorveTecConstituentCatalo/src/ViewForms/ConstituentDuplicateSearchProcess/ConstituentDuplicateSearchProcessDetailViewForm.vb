' Loads the duplicate search process detail view form through DataFormServices and returns it as
' its typed data class. Every request carries the fixed spec ID. The record-ID overload checks the
' ID, sets RecordID and then uses the request overload.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.ConstituentDuplicateSearchProcess

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessDetailViewForm

        Private Sub New()
            'Intentionally blank.
        End Sub

        ''' <summary>
        ''' CreateRequest puts this GUID on every request, so changing it points all loads at a
        ''' different form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("5ce4b669-26f5-4f9e-a1ea-1134ce82b1d9")
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ConstituentDuplicateSearchProcessDetailViewFormData

            ' The ID is checked before a request exists, so a rejected ID never reaches the
            ' service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)

        End Function

        ''' <summary>
        ''' Callers that need extra request settings can build a request with CreateRequest, change
        ''' it and pass it here.
        ''' </summary>
        Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentDuplicateSearchProcessDetailViewFormData

            Return DataFormServices.GetFormData(Of ConstituentDuplicateSearchProcessDetailViewFormData)(provider, request)

        End Function

    End Class

End Namespace
