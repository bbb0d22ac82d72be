' Static entry points for loading this edit form. CreateLoadRequest builds a request tagged with
' the form's fixed spec GUID, and LoadData fetches it through GetFormData as an
' EducationDemographicEditDataFormData, whose DataFormInstanceID returns this same SpecId.
Imports System.CodeDom.Compiler

Namespace EditForms.Demographic
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EducationDemographicEditDataForm

        ''' <summary>
        ''' The private constructor blocks instances, so every member is used through the class.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Load requests and the data class's instance ID both read this GUID, so changing it
        ''' retargets both.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("7d7078eb-e68e-44ea-8cdb-a14b75afc531")

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As EducationDemographicEditDataFormData
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            ' Delegates to the request overload, so both paths share one fetch.
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EducationDemographicEditDataFormData
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EducationDemographicEditDataFormData)(provider, request)
        End Function
    End Class
End Namespace
