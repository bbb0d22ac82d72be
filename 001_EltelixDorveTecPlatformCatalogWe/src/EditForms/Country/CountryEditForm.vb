' Static loader for the country form: CreateLoadRequest ties a request to the shared spec ID, and
' the LoadData overloads fill in the record ID and return the service result typed as
' CountryEditFormData.
#Region " Option Statements "
Option Explicit On
Option Strict On
#End Region

#Region " Auto Generated Code "
Namespace EditForms.Country

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CountryEditForm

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

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider) As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' The request built here already carries the spec ID, and only the record ID is added
        ''' before the request-based overload runs.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As CountryEditFormData
            Dim request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CountryEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CountryEditFormData)(provider, request)
        End Function

#End Region

    End Class
End Namespace
#End Region
