' Defines the save half of the AddressEditForm2 pair. It is typed on the same AddressEditForm2Data
' as AddressEditForm2Load and overrides only the catalog strings. The save behavior itself is
' inherited from EditFormSave.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities.Statements
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm2 (Save)") > _
<Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class AddressEditForm2Save
    Inherits EditFormSave(Of AddressEditForm2Data)

    ''' <summary>
    ''' The name, description and record type must stay identical to the Load class for the pair to
    ''' describe one form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
