' Maps between the display text and the enum values of a country choice list, and loads the second
' country form. The Codes class offers three shared functions: the ordered list of display
' strings, text to enum, and enum to text. GetId and GetDescription are inverses for the four
' listed entries, so a string taken from GetList round-trips, for example "Canada" to Canada and
' back to "Canada". The loader class works the same way as the other edit-form loaders.
#Region " Option Statements "
Option Explicit On
Option Strict On
#End Region

Namespace EditForms.Country

    Public NotInheritable Class CountryEditForm2Codes
        Private Sub New()
            ' prevents instantiation of the Codes class
        End Sub

#Region " Expression Code "

#Region " VALIDATIONCOUNTRYCODEVALUES "
        Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetList() As String()
            ' The declared upper bound is 3, so the array holds four elements, indexes 0 to 3, in
            ' the order shown.
            Dim data(3) As String
            data(0) = "Australia"
            data(1) = "Canada"
            data(2) = "United Kingdom"
            data(3) = "United States"

            Return data
        End Function

        Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetId(ByVal description As String) As CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES
            ' Matching uses the exact text, so only the four strings from GetList succeed;
            ' anything else, including Nothing or "Mexico", throws ArgumentOutOfRangeException
            ' that names the description parameter.
            Select Case description
                Case "Australia"
                    Return CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.Australia
                Case "Canada"
                    Return CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.Canada
                Case "United Kingdom"
                    Return CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
                Case "United States"
                    Return CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.United_States
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetDescription(ByVal id As CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES) As String
            ' Unlike GetId this does not throw: an enum value outside the four handled cases, such
            ' as one made by casting an arbitrary integer, returns String.Empty.
            Select Case id
                Case CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.Australia
                    Return "Australia"
                Case CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.Canada
                    Return "Canada"
                Case CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
                    Return "United Kingdom"
                Case CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES.United_States
                    Return "United States"
                Case Else
                    Return String.Empty
            End Select
        End Function
#End Region

#End Region

    End Class


#Region " Auto Generated Code "
    ''' <summary>
    ''' Loader for the form whose values are held in CountryEditForm2Data; it uses the same
    ''' request-then-fetch pattern as CountryEditForm.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CountryEditForm2

#Region " SpecID "
        Private Shared ReadOnly _specId As System.Guid

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Private Sub New()
            ' This class contains only shared members and should not be instantiated.
        End Sub
#End Region
#Region " Load Request "
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider) As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
#End Region
#Region " LoadData "
        Public Shared Function LoadData(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As CountryEditForm2Data
            Dim request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CountryEditForm2Data
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CountryEditForm2Data)(provider, request)
        End Function
#End Region
    End Class
#End Region
End Namespace
