' Save workflow activity for the constituent interaction attribute add form; it overrides nothing
' but the four catalog properties, so the saving itself comes entirely from AddFormSave for
' ConstituentInteractionAttributeAddDataFormData. The attributes give it the save_and_new toolbox
' image and the AddFormSaveDesigner surface.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInteractionAttribute
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttributeAddDataForm (Save)")> _
<Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ConstituentInteractionAttributeAddDataFormSave
    Inherits AddFormSave(Of ConstituentInteractionAttributeAddDataFormData)

    ''' <summary>
    ''' Name, description and record types are identical to those in
    ''' ConstituentInteractionAttributeAddDataFormLoad, so the Load and Save activities describe one
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Interaction Attribute Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for adding a constituent interaction attribute."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Interaction Attribute"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent Interaction"
        End Get
    End Property

End Class
End Namespace
