' Static entry point for loading the edit form whose data holds a from-date and a to-date. It
' keeps the form's spec ID, builds a load request for it through DataFormServices, and returns the
' result as StaffConstituencyEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.StaffDateRange
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class StaffConstituencyEditForm
        Private Shared ReadOnly _specId As New Guid("469d0b98-bfdc-49a7-a562-edff7ab6628c")
        ''' <summary>
        ''' Private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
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
        ''' Puts the record to load on a fresh request, then hands off to the request overload.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As StaffConstituencyEditFormData
            Dim request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As StaffConstituencyEditFormData
            Return DataFormServices.GetFormData(Of StaffConstituencyEditFormData)(provider, request)
        End Function
    End Class
End Namespace
