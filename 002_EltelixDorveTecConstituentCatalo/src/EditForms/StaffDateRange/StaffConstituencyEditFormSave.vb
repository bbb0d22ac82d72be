' Supplies the save half of the staff constituency edit form as a workflow activity typed to
' StaffConstituencyEditFormData. It overrides only the catalog metadata, so its saving logic is
' inherited unchanged from EditFormSave.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.StaffDateRange
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.StaffDateRange

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StaffConstituencyEditForm (Save)")> _
    <Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StaffConstituencyEditFormSave
        Inherits EditFormSave(Of StaffConstituencyEditFormData)

        ''' <summary>
        ''' These strings must match StaffConstituencyEditFormLoad exactly, because they are what
        ''' pair this activity with that load activity under one spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Staff Constituency Edit Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit a staff constituency of a constituent."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Staff Date Range"
            End Get
        End Property
    End Class
End Namespace
