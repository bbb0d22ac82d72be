' Load-only activity for the relationship manager add form. It fetches
' RelationshipManagerAddDataFormData by passing the provider and context record id to the web API
' client's LoadData and returns that object unmodified. It takes no input arguments, so it sets no
' fields itself. Its catalog strings match those of the combined and Save activities for the same
' form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.RelationshipManager
''' <summary>
''' The add-data-form template icon and AddFormLoadDesigner mark this as the load step in the
''' toolbox and designer.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipManagerAddDataForm (Load)"), Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class RelationshipManagerAddDataFormLoad
    Inherits AddFormLoad(Of WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData
        Dim data As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData = WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataForm.LoadData(provider, contextRecordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Manager Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add a relationship manager to a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Manager"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
