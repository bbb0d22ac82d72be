' Maps origin-code descriptions to ORIGINCODEVALUES members and back, and loads this phone form's
' data from the web service by its spec id. PhoneEditForm3Codes translates in both directions but
' handles unknown input differently in each. PhoneEditForm3 builds a spec-bound load request and
' passes it to DataFormServices.GetFormData to get a PhoneEditForm3Data.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Phone

    Public NotInheritable Class PhoneEditForm3Codes

#Region "Methods"

        Private Sub New()
        End Sub

        Public Shared Function ORIGINCODEVALUES_GetList() As String()
            ' New String(1) sets an upper bound of 1, giving two slots, and their order matches
            ' the Select Case arms below.
            Dim list As String() = New String(1) {}
            list(0) = "User"
            list(1) = "Web Forms"
            Return list
        End Function

        Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As PhoneEditForm3Data.ORIGINCODEVALUES
            ' Matching is exact on the description text under Option Compare, which is binary
            ' unless set otherwise, so "user" or "Web forms" reaches the throwing Case Else.
            Select Case description
                Case "User"
                    Return PhoneEditForm3Data.ORIGINCODEVALUES.User
                Case "Web Forms"
                    Return PhoneEditForm3Data.ORIGINCODEVALUES.Web_Forms
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As PhoneEditForm3Data.ORIGINCODEVALUES) As String
            Select Case id
                Case PhoneEditForm3Data.ORIGINCODEVALUES.User
                    Return "User"
                Case PhoneEditForm3Data.ORIGINCODEVALUES.Web_Forms
                    Return "Web Forms"
                ' Unknown values yield String.Empty instead of throwing, unlike
                ' ORIGINCODEVALUES_GetId. For example,
                ' ORIGINCODEVALUES_GetDescription(ORIGINCODEVALUES_GetId("Web Forms")) returns
                ' "Web Forms".
                Case Else
                    Return String.Empty
            End Select
        End Function

#End Region

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1726")> _
    Public NotInheritable Class PhoneEditForm3

#Region "Fields"

        ''' <summary>
        ''' Every load request this class creates is bound to this spec id.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("47ce7b1d-4831-4345-a449-dd376ae57844")

#End Region

#Region "Properties"

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

#End Region

#Region "Methods"

        Private Sub New()
        End Sub

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sets RecordID on a fresh request and defers to the request overload, so both overloads
        ''' reach the service the same way.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As PhoneEditForm3Data
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As PhoneEditForm3Data
            Return DataFormServices.GetFormData(Of PhoneEditForm3Data)(provider, request)
        End Function

#End Region

    End Class

End Namespace
