' A save activity for ConstituencyDisplayNameEditDataFormData that adds no save logic of its own.
' It only supplies fixed catalog strings, and the rest of its behaviour comes from EditFormSave.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituencySystemName

Namespace EditForms.ConstituencySystemName

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyDisplayNameEditDataForm (Save)" )> _
    <Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class ConstituencyDisplayNameEditDataFormSave
    Inherits EditFormSave(Of ConstituencyDisplayNameEditDataFormData)

    ''' <summary>
    ''' The record type below, "Constituency System Name", differs from the "Constituency" used by
    ''' the constituency edit forms, even though the description covers both kinds of constituency.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        Return "Constituency Display Name Edit Data Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "This dataform is used to edit the display name of a system or user-defined constituency."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Constituency System Name"
    End Get
    End Property

End Class
End Namespace 
