' Provides the save step of the constituent batch row add form as a workflow activity with no
' members beyond catalog metadata, so all saving behaviour comes from AddFormSave(Of
' ConstituentBatchRowAddFormData). Its four catalog strings repeat those of the load activity, so
' a change to one belongs in both.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow


Namespace AddForms.ConstituentBatchRow

    ''' <summary>
    ''' The save designer and save icon set this toolbox entry apart from the load activity, whose
    ''' display name ends in (Load) rather than (Save).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowAddForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentBatchRowAddFormSave
        Inherits AddFormSave(Of ConstituentBatchRowAddFormData)


        ' CatalogItem overridables.
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Batch Row Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class
End Namespace
