' Static entry point for loading the display-order edit form. It keeps the form's spec ID and
' returns the loaded data as ConstituencyDisplayOrderEditDataFormData through DataFormServices.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituencyDisplayOrderEditDataForm
        Private Shared ReadOnly _specId As New Guid("8a60c8db-6130-4987-a6cf-022869a40e44")
        ''' <summary>
        ''' Private, so only the shared members are used.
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
        ''' Takes no record ID, so the request goes out exactly as CreateLoadRequest built it.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituencyDisplayOrderEditDataFormData
            Dim request = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers that must change the request first can build it with CreateLoadRequest and pass
        ''' it in here.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituencyDisplayOrderEditDataFormData
            Return DataFormServices.GetFormData(Of ConstituencyDisplayOrderEditDataFormData)(provider, request)
        End Function
    End Class
End Namespace
