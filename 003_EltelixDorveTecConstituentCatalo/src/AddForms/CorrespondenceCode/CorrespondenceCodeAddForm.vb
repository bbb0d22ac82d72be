' Entry point for loading the correspondence code add form. It holds the form's spec id, builds
' load requests through DataFormServices and returns the result as CorrespondenceCodeAddFormData.
' The class has only shared members and a private constructor, so it is never instantiated.
Option Explicit On
Option Strict On
Option Infer Off

Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.CorrespondenceCode
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeAddForm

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

        Public Shared Function LoadData(
            ByVal provider As DorveTecWebServiceProvider
            ) As CorrespondenceCodeAddFormData

            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Takes a ready request so a caller can adjust what CreateLoadRequest built before it is
        ''' sent. The one-argument overload is this call with a default request.
        ''' </summary>
        Public Shared Function LoadData(
            ByVal provider As DorveTecWebServiceProvider,
            ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ) As CorrespondenceCodeAddFormData

            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CorrespondenceCodeAddFormData)(provider, request)
        End Function

    End Class

End Namespace
