' Loads export process form data for a record id as a workflow step by passing the provider and id
' to the client's ExportProcessEditForm.LoadData, and supplies the export process catalog spec
' strings.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ExportProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ExportProcess
    <Global.System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner)),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ExportProcessEditForm (Load)")>
                                Public NotInheritable Class ExportProcessEditFormLoad
        Inherits EditFormLoad(Of ExportProcessEditFormData)

        ''' <summary>
        ''' The context argument is not used; whatever LoadData returns, including any exception it
        ''' raises, passes straight through to the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As ExportProcessEditFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ExportProcess.ExportProcessEditForm.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' Kept identical to ExportProcessEditFormSave's strings, so the load and save steps
        ''' describe the same catalog spec.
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
