' Declares the save-side workflow activity for ConstituentNoteEditForm2Data. It overrides nothing
' but the three catalog strings, so how and when the form data is submitted comes wholly from
' EditFormSave(Of ConstituentNoteEditForm2Data).
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class ConstituentNoteEditForm2Save
        Inherits EditFormSave(Of ConstituentNoteEditForm2Data)

#Region "From CatalogSpec"

        ''' <summary>
        ''' Kept identical to the strings in ConstituentNoteEditForm2 and
        ''' ConstituentNoteEditForm2Load so that this save step is catalogued under the same form
        ''' name as its load.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Note Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a given constituent's note."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Note"
            End Get
        End Property
#End Region

    End Class
End Namespace
