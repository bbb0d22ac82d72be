' Loads the correspondence process add form through DataFormServices, using the spec id held here
' to build the request and returning CorrespondenceProcessAddFormData. The class has only shared
' members and a private constructor, so callers use it directly without creating instances.
Option Explicit On
Option Strict On
Option Infer Off

Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.CorrespondenceProcess
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceProcessAddForm

        Private Shared ReadOnly _specId As System.Guid

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(
            ByVal provider As DorveTecWebServiceProvider
            ) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest

            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Convenience overload that builds the default request with CreateLoadRequest and forwards
        ''' it, so both overloads end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(
            ByVal provider As DorveTecWebServiceProvider
            ) As CorrespondenceProcessAddFormData

            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Use this overload when the request needs changes before it is sent.
        ''' </summary>
        Public Shared Function LoadData(
            ByVal provider As DorveTecWebServiceProvider,
            ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ) As CorrespondenceProcessAddFormData

            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CorrespondenceProcessAddFormData)(provider, request)
        End Function

    End Class

End Namespace
