' Static entry point for loading the constituent match percentage configuration edit form. It
' keeps the form's spec ID, builds load requests for it through DataFormServices, and returns the
' result as ConstituentMatchPercentageConfigurationEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentMatchPercentageConfigurationEditForm

        Private Shared ReadOnly _specId As New Guid("af167f46-8679-4a52-8ba5-8cc37091f65a")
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
        ''' No record ID is set, so the request goes out exactly as CreateLoadRequest built it; use
        ''' the request overload to adjust it first.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As ConstituentMatchPercentageConfigurationEditFormData
            Dim request = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentMatchPercentageConfigurationEditFormData
            Return DataFormServices.GetFormData(Of ConstituentMatchPercentageConfigurationEditFormData)(provider, request)
        End Function

    End Class

End Namespace
