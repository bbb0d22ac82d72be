' Load-only activity for the response add form. It hands the provider and context record id to the
' web API client's ResponseAddForm.LoadData and returns the resulting ResponseAddFormData as it
' is. With no input arguments it assigns no fields, and its catalog strings repeat those of
' ResponseAddForm and ResponseAddFormSave.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.Response
''' <summary>
''' The template icon and AddFormLoadDesigner set this load step apart from the combined activity in
''' the toolbox and designer.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ResponseAddForm (Load)"), Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ResponseAddFormLoad
    Inherits AddFormLoad(Of WebApiClient.AddForms.Response.ResponseAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.Response.ResponseAddFormData
        Dim data As WebApiClient.AddForms.Response.ResponseAddFormData = WebApiClient.AddForms.Response.ResponseAddForm.LoadData(provider, contextRecordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add responses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Response"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Response Category"
        End Get
    End Property

End Class

End Namespace
