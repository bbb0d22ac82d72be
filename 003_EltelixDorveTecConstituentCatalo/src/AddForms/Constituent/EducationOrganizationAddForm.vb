' Loads a data form's initial values from the web service, with every request keyed on one fixed
' spec GUID. The one-argument LoadData builds the request itself, or CreateLoadRequest yields a
' request to adjust before passing it to the two-argument LoadData, which returns the result as
' EducationOrganizationAddFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Constituent
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationOrganizationAddForm
        Private Sub New()
        End Sub

        ''' <summary>
        ''' CreateLoadRequest and SpecId both use this value, so every request targets the same form
        ''' spec.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("{3FF216D2-EAC8-4D02-9AAB-FF995AE27E5C}")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) _
            As DataFormLoadRequest

            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) _
            As EducationOrganizationAddFormData

            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) _
            As EducationOrganizationAddFormData

            Return DataFormServices.GetFormData(Of EducationOrganizationAddFormData)(provider, request)
        End Function
    End Class
End Namespace
