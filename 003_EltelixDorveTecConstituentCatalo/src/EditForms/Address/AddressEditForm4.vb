' Converts origin codes between display text and enum values, and loads one data form by its fixed
' spec GUID. The codes class lists the two descriptions and maps them both ways. The form class
' builds a load request from a provider and that GUID. It can set a record ID on the request, then
' fetches the result typed as the form's data class.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Address


    Public NotInheritable Class AddressEditForm4Codes

        Private Sub New()
        End Sub

        Public Shared Function ORIGINCODEVALUES_GetList() As String()
            ' Bound 1 gives two slots, in the same order as the cases in ORIGINCODEVALUES_GetId.
            Dim list(1) As String
            list(0) = "User"
            list(1) = "Web Forms"
            Return list
        End Function

        Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As AddressEditForm4Data.ORIGINCODEVALUES
            Select Case description
                Case "User"
                    Return AddressEditForm4Data.ORIGINCODEVALUES.User
                Case "Web Forms"
                    Return AddressEditForm4Data.ORIGINCODEVALUES.Web_Forms
                Case Else
                    ' Any text other than the two listed descriptions, including Nothing, throws
                    ' rather than returning a default.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As AddressEditForm4Data.ORIGINCODEVALUES) As String
            Select Case id
                Case AddressEditForm4Data.ORIGINCODEVALUES.User
                    Return "User"
                Case AddressEditForm4Data.ORIGINCODEVALUES.Web_Forms
                    Return "Web Forms"
                Case Else
                    ' Unlike the reverse lookup, an unrecognised value yields an empty string
                    ' instead of throwing.
                    Return String.Empty
            End Select
        End Function

    End Class


    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressEditForm4
        Private Shared ReadOnly _specId As New Guid("33b1cb37-5180-4a39-ada7-0c0494c7e073")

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

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AddressEditForm4Data
            ' Each call builds a fresh request, so setting RecordID affects no other caller.
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As AddressEditForm4Data
            Return DataFormServices.GetFormData(Of AddressEditForm4Data)(provider, request)
        End Function

    End Class

End Namespace
