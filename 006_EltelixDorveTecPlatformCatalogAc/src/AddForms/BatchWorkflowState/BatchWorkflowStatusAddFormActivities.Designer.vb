Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState

Namespace AddForms.BatchWorkflowState

  <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "BatchWorkflowStatusAddForm (Save)"), _
  Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class BatchWorkflowStatusAddFormSave
    Inherits AddFormSave(Of BatchWorkflowStatusAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Status Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow status."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

  End Class

  <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "BatchWorkflowStatusAddForm (Load)"), _
  Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class BatchWorkflowStatusAddFormLoad
    Inherits AddFormLoad(Of BatchWorkflowStatusAddFormData)

    Public Sub New()
      MyBase.New()
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
      provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStatusAddFormData

      Dim fd As BatchWorkflowStatusAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddForm.LoadData(provider, contextRecordId)

      Return fd

    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Status Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow status."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

  End Class


  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "BatchWorkflowStatusAddForm (Assign Values)")> _
  Public NotInheritable Class BatchWorkflowStatusAddFormAssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowStatusAddFormData)

    Public Property NAME As InArgument(Of String)

    Public Property ISINITIALSTATE As InArgument(Of System.Nullable(Of Boolean))

    Public Property ALLOWEDIT As InArgument(Of System.Nullable(Of Boolean))

    Public Property ALLOWCOMMIT As InArgument(Of System.Nullable(Of Boolean))

    Public Property ENFORCETOTALMATCHING As InArgument(Of System.Nullable(Of Boolean))

    Public Property OVERDUEIN As InArgument(Of System.Nullable(Of Byte))

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStatusAddFormData)

      If Me.NAME.Expression IsNot Nothing Then
        fd.NAME = Me.NAME.Get(context)
      End If

      If Me.ISINITIALSTATE.Expression IsNot Nothing Then
        fd.ISINITIALSTATE = Me.ISINITIALSTATE.Get(context)
      End If

      If Me.ALLOWEDIT.Expression IsNot Nothing Then
        fd.ALLOWEDIT = Me.ALLOWEDIT.Get(context)
      End If

      If Me.ALLOWCOMMIT.Expression IsNot Nothing Then
        fd.ALLOWCOMMIT = Me.ALLOWCOMMIT.Get(context)
      End If

      If Me.ENFORCETOTALMATCHING.Expression IsNot Nothing Then
        fd.ENFORCETOTALMATCHING = Me.ENFORCETOTALMATCHING.Get(context)
      End If

      If Me.OVERDUEIN.Expression IsNot Nothing Then
        fd.OVERDUEIN = Me.OVERDUEIN.Get(context)
      End If

      Return
    End Sub

  End Class


  <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "BatchWorkflowStatusAddForm"), _
  Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class BatchWorkflowStatusAddForm
    Inherits AddForm(Of BatchWorkflowStatusAddFormData)

    Public Property NAME As InArgument(Of String)

    Public Property ISINITIALSTATE As InArgument(Of System.Nullable(Of Boolean))

    Public Property ALLOWEDIT As InArgument(Of System.Nullable(Of Boolean))

    Public Property ALLOWCOMMIT As InArgument(Of System.Nullable(Of Boolean))

    Public Property ENFORCETOTALMATCHING As InArgument(Of System.Nullable(Of Boolean))

    Public Property OVERDUEIN As InArgument(Of System.Nullable(Of Byte))

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStatusAddFormData)

      If Me.NAME.Expression IsNot Nothing Then
        fd.NAME = Me.NAME.Get(context)
      End If

      If Me.ISINITIALSTATE.Expression IsNot Nothing Then
        fd.ISINITIALSTATE = Me.ISINITIALSTATE.Get(context)
      End If

      If Me.ALLOWEDIT.Expression IsNot Nothing Then
        fd.ALLOWEDIT = Me.ALLOWEDIT.Get(context)
      End If

      If Me.ALLOWCOMMIT.Expression IsNot Nothing Then
        fd.ALLOWCOMMIT = Me.ALLOWCOMMIT.Get(context)
      End If

      If Me.ENFORCETOTALMATCHING.Expression IsNot Nothing Then
        fd.ENFORCETOTALMATCHING = Me.ENFORCETOTALMATCHING.Get(context)
      End If

      If Me.OVERDUEIN.Expression IsNot Nothing Then
        fd.OVERDUEIN = Me.OVERDUEIN.Get(context)
      End If

      Return
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
        provider As DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStatusAddFormData

      Dim fd As BatchWorkflowStatusAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddForm.LoadData(provider, contextRecordId)

      Return fd

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow Status Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Add dataform template for adding a batch workflow status."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch Workflow State"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

  End Class

End Namespace
