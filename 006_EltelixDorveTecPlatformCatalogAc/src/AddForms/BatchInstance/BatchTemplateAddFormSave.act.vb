' Defines the save activity for the batch template add form, typed on BatchTemplateAddFormData; it
' adds no logic of its own beyond the catalog spec strings, which duplicate those of
' BatchTemplateAddFormLoad.
Imports System

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports API = Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace AddForms.BatchInstance
    ''' <summary>
    ''' Add dataform design for adding Batch Instances
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner)), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateAddForm (Save)")>
    Public NotInheritable Class BatchTemplateAddFormSave
        Inherits AddFormSave(Of API.AddForms.BatchInstance.BatchTemplateAddFormData)

        ''' <summary>
        ''' Keep these strings identical to BatchTemplateAddFormLoad so that both activities
        ''' describe one spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Template Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform design for adding Batch Instances"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Instance"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty context record type, the same as the load activity, since this form is
                ' added without a context record.
                Return ""
            End Get
        End Property

    End Class

End Namespace
