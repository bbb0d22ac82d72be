Namespace AddForms.BatchInteraction
  ''' <summary>
  ''' Save step for the interaction batch row add form: its saving behaviour comes from the
  ''' AddFormSave base, typed on InteractionBatchRowAddFormData, and this class only supplies fixed
  ''' catalog spec texts. The attributes attach the save designer and a toolbox entry with its image
  ''' and label.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowAddForm (Save)")>
  Public NotInheritable Class InteractionBatchRowAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData)

    ''' <summary>
    ''' Same texts as the load step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Interaction Batch Row Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        ' Each getter returns a constant literal, so the spec texts never vary between instances
        ' or calls.
        Return "Add dataform template for interaction batch records."
      End Get
    End Property

    ''' <summary>
    ''' The record type names the row being added, while the context type below names its parent
    ''' batch.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Interaction"
      End Get
    End Property

    ''' <summary>
    ''' Rows are added within a batch, so the context record is a batch.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch"
      End Get
    End Property

  End Class
End Namespace
