' A workflow activity that loads the initial form data for an interaction batch row add form
' through the web service provider. ExecuteDataFormLoad passes the provider and context record id
' to InteractionBatchRowAddForm.LoadData and returns that result unchanged. The read-only
' overrides supply the fixed catalog spec name, description and record types.
Namespace AddForms.BatchInteraction
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionBatchRowAddForm (Load)")>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
  Public NotInheritable Class InteractionBatchRowAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As System.String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData
      ' There is no null check or copy: whatever LoadData returns, including Nothing, goes
      ' straight back to the caller.
      Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm.LoadData(provider, contextRecordId)
      Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Interaction Batch Row Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for interaction batch records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Interaction"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        ' The context record type is Batch, while the records being added are of type Batch
        ' Interaction. The contextRecordId handed to ExecuteDataFormLoad is therefore expected to
        ' identify a batch.
        Return "Batch"
      End Get
    End Property

  End Class
End Namespace
