' Workflow activity for saving a State add form. Its only code is four fixed catalog strings, and
' every other behavior comes from the AddFormSave base class, typed to the same StateAddFormData
' used by the load and assign-values activities.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.State

    ''' <summary>
    ''' Add Dataform template for State records.
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StateAddForm (Save)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StateAddFormSave
        Inherits AddFormSave(Of WebApiClient.AddForms.State.StateAddFormData)

        ''' <summary>
        ''' These four strings match StateAddForm and StateAddFormLoad exactly. Editing one set
        ''' without the others leaves the State activities describing the spec differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "State Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for State records"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "State"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Country"
            End Get
        End Property
    End Class
End Namespace
