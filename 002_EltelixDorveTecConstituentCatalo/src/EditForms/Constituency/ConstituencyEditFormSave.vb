' A save activity for ConstituencyEditFormData that adds no save logic of its own. Beyond its
' three fixed catalog strings, its behaviour comes from EditFormSave.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency

Namespace EditForms.Constituency

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyEditForm (Save)" )> _
    <Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class ConstituencyEditFormSave
    Inherits EditFormSave(Of ConstituencyEditFormData)

    ''' <summary>
    ''' Same literal as in the constituency edit-form and Load activities; keep all three in step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        Return "Constituency Edit Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "This dataform template is used for editing a user defined constituency on a constituent."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Constituency"
    End Get
    End Property

End Class
End Namespace 
