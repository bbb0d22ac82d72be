Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowTask
Namespace AddForms.BatchWorkflowTask

  <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "BatchWorkflowTaskAddForm (Save)"), _
  Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class BatchWorkflowTaskAddFormSave
    Inherits AddFormSave(Of BatchWorkflowTaskAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Task Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow Task"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

  End Class

  <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "BatchWorkflowTaskAddForm (Load)"), _
  Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class BatchWorkflowTaskAddFormLoad
    Inherits AddFormLoad(Of BatchWorkflowTaskAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
      provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowTaskAddFormData

      Dim fd As BatchWorkflowTaskAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowTask.BatchWorkflowTaskAddForm.LoadData(provider, contextRecordId)

      Return fd

    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Task Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow Task"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

  End Class

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "BatchWorkflowTaskAddForm (Assign Values)")> _
  Public NotInheritable Class BatchWorkflowTaskAddFormAssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowTaskAddFormData)

    Public Property NAME As InArgument(Of String)

    Public Property NEXTBATCHWORKFLOWSTATEID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowTaskAddFormData)

      If Me.NAME.Expression IsNot Nothing Then
        fd.NAME = Me.NAME.Get(context)
      End If

      If Me.NEXTBATCHWORKFLOWSTATEID.Expression IsNot Nothing Then
        fd.NEXTBATCHWORKFLOWSTATEID = Me.NEXTBATCHWORKFLOWSTATEID.Get(context)
      End If

      Return

    End Sub

  End Class

  <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "BatchWorkflowTaskAddForm"), _
   Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class BatchWorkflowTaskAddForm
    Inherits AddForm(Of BatchWorkflowTaskAddFormData)

    Public Property NAME As InArgument(Of String)

    Public Property NEXTBATCHWORKFLOWSTATEID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowTaskAddFormData)

      If Me.NAME.Expression IsNot Nothing Then
        fd.NAME = Me.NAME.Get(context)
      End If

      If Me.NEXTBATCHWORKFLOWSTATEID.Expression IsNot Nothing Then
        fd.NEXTBATCHWORKFLOWSTATEID = Me.NEXTBATCHWORKFLOWSTATEID.Get(context)
      End If

      Return

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
        provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowTaskAddFormData

      Dim fd As BatchWorkflowTaskAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowTask.BatchWorkflowTaskAddForm.LoadData(provider, contextRecordId)

      Return fd

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Task Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow Task"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

  End Class

End Namespace
