' Static entry point for loading the data of one add form identified by a fixed spec Guid. The
' private constructor keeps the class from being instantiated. LoadData either builds a load
' request for that spec or takes one from the caller, then lets DataFormServices.GetFormData fetch
' the data and return it typed as ImportProcessAddFormData.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Proxies = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.ImportProcess

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessAddForm

        ''' <summary>
        ''' The fixed identifier that every load request from this class is built with.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("936c4893-3c6c-4ac0-a6bf-cec9b0ca9c9a")

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Proxies.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ImportProcessAddFormData

            Dim request As Proxies.DataFormLoadRequest = ImportProcessAddForm.CreateLoadRequest(provider)
            Return ImportProcessAddForm.LoadData(provider, request)

        End Function

        ''' <summary>
        ''' Takes a ready request so a caller can change it after CreateLoadRequest and before the
        ''' fetch.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Proxies.DataFormLoadRequest) As ImportProcessAddFormData

            Return DataFormServices.GetFormData(Of ImportProcessAddFormData)(provider, request)

        End Function

    End Class

End Namespace
