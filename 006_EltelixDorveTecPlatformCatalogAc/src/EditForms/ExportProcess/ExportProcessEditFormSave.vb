' Declares the save step for export process form data, inheriting EditFormSave(Of
' ExportProcessEditFormData) and adding only the three catalog spec strings.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ExportProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ExportProcess
    <Global.System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner)),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessEditForm (Save)")>
                                        Public NotInheritable Class ExportProcessEditFormSave
        Inherits EditFormSave(Of ExportProcessEditFormData)

        ''' <summary>
        ''' Name, description and record type match those in ExportProcessEditFormLoad, including
        ''' the trailing period in the description, so both steps refer to one spec; change them
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Export Process Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits an export process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Export Process"
            End Get
        End Property
    End Class
End Namespace
