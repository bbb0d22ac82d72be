' Three workflow activities for the form that adds a constituent data review rollback reason,
' sharing ConstituentDataReviewRollbackReasonAddFormData. The Load class gets starting form data
' from the web API client using only the provider. The AssignValues class copies bound CODE and
' DESCRIPTION arguments into a form data object. The Save class sets only catalog metadata on top
' of AddFormSave. Both the Load and Save classes return the same catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollbackReason

Namespace AddForms.ConstituentDataReviewRollbackReason
  ''' <summary>
  ''' Load step for the add form; it has no inputs and only returns the client's form data.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewRollbackReasonAddForm (Load)")> _
  <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class ConstituentDataReviewRollbackReasonAddFormLoad
    Inherits AddFormLoad(Of ConstituentDataReviewRollbackReasonAddFormData)

    ''' <summary>
    ''' contextRecordId is accepted because the override signature requires it, but this method does
    ''' not use it.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewRollbackReasonAddFormData
      ' LoadData takes only the provider here, unlike the rollback delete forms that pass a record
      ' ID. Global rooting keeps the path from resolving inside this project's own AddForms
      ' namespace.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Rollback Reason Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a new constituent data review rollback reason."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback Reason"
      End Get
    End Property

    ''' <summary>
    ''' Returns an empty string here, matching the Save class; the value should stay the same in
    ''' both.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Save step: no hooks are overridden, so only the catalog strings below differ from AddFormSave.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewRollbackReasonAddForm (Save)")> _
  <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class ConstituentDataReviewRollbackReasonAddFormSave
    Inherits AddFormSave(Of ConstituentDataReviewRollbackReasonAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Rollback Reason Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a new constituent data review rollback reason."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback Reason"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewRollbackReasonAddForm (Assign Values)")> _
  Public NotInheritable Class ConstituentDataReviewRollbackReasonAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentDataReviewRollbackReasonAddFormData)

    ''' <summary>
    ''' Plain String arguments for the reason's code and description text.
    ''' </summary>
    Public Property CODE As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewRollbackReasonAddFormData)
      ' Each argument is checked on its own, so binding only CODE updates the code and leaves
      ' DESCRIPTION as it was on fd, and vice versa.
      If CODE.Expression IsNot Nothing Then
        fd.CODE = CODE.Get(context)
      End If

      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If
    End Sub
  End Class

End Namespace
