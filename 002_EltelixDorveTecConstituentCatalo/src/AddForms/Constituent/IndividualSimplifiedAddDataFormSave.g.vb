Imports System

Namespace AddForms.Constituent

'''<summary>
'''This dataform template is as used to add individuals with only basic individual information.
'''</summary>
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualSimplifiedAddDataForm (Save)")>  _
Public NotInheritable Class IndividualSimplifiedAddDataFormSave
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualSimplifiedAddDataFormData)
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Individual Simplified Add Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is as used to add individuals with only basic individual information."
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
