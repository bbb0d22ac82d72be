' A save activity for TitleCodeDefaultsEditDataFormData that adds no save logic of its own. Beyond
' its three fixed catalog strings, its behaviour comes from EditFormSave.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration

Namespace EditForms.Configuration

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TitleCodeDefaultsEditDataForm (Save)" )> _
    <Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class TitleCodeDefaultsEditDataFormSave
    Inherits EditFormSave(Of TitleCodeDefaultsEditDataFormData)

    ''' <summary>
    ''' Same literal as in the edit-form and Load activities; keep the three in step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        Return "Title Code Defaults Edit Data Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "Modify gender and other defaults associated with a title code."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Configuration"
    End Get
    End Property

End Class
End Namespace 
