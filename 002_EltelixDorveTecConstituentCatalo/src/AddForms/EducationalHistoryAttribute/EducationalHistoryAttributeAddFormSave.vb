' Workflow activity for the save step of the educational history attribute add form, typed on the
' same form data class as the Load activity. It has no save logic of its own, since its only
' members are the four catalog properties, so saving is left entirely to the AddFormSave base
' class.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute
 
Namespace AddForms.EducationalHistoryAttribute
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeAddForm (Save)")>
Public NotInheritable  Class EducationalHistoryAttributeAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of EducationalHistoryAttributeAddFormData)
    
#Region "Catalog Overrides"
    ''' <summary>
    ''' These four strings match the Load activity's values word for word, so both activities
    ''' describe the same catalog form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Attribute Add Form"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String 
        Get
            Return "Data form for adding an educational history attribute"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History Attribute"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Educational History"
        End Get
    End Property

#End Region


End Class
End Namespace
