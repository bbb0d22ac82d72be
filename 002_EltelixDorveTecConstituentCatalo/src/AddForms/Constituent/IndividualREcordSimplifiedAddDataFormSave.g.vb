Imports System

Namespace AddForms.Constituent

'''<summary>
'''This dataform template is as used to add individual records with only basic individual information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualREcordSimplifiedAddDataForm (Save)")>  _
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
Public NotInheritable Class IndividualREcordSimplifiedAddDataFormSave
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataFormData)
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Individual REcord Simplified Add Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is as used to add individual records with only basic individual information."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
