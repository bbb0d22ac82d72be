Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.TopLevel
    ''' <summary>
    ''' Entry point for the spouse constituency criteria form. This is a top-level form: LoadData
    ''' sets no record ID on the request.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataForm
        ''' <summary>
        ''' Every load request built here is tagged with this fixed ID, so changing it points all
        ''' calls at another form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("E80B9F6F-5205-4BA7-B4BA-8F0EA0CD4334")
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

        ''' <summary>
        ''' Separate from LoadData so a caller can adjust the request before passing it to the
        ''' two-argument overload.
        ''' </summary>
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituencyCriteriaSpouseEditDataFormData
            ' Builds the default request with the same provider, so both overloads end in one
            ' fetch path.
            Dim request = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituencyCriteriaSpouseEditDataFormData
            ' The request is passed through unchanged.
            Return DataFormServices.GetFormData(Of ConstituencyCriteriaSpouseEditDataFormData)(provider, request)
        End Function
    End Class
End Namespace
