' Workflow activity that loads CommitMultipleBatchesEditFormData for a record ID through the web
' API client, and copies bound workflow arguments into such a data object. The seven InArgument
' properties mirror fields of the data class. AssignValuesToFormData copies only the ones bound in
' the designer, so unbound fields keep whatever the data object held when it arrived. The three
' catalog spec properties return fixed text.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess


Namespace EditForms.CommitMultipleBatchesProcess

  <GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesEditForm"),
    Designer(GetType(EditFormDesigner))>
  Public NotInheritable Class CommitMultipleBatchesEditForm
    Inherits EditForm(Of CommitMultipleBatchesEditFormData)

    ''' <summary>
    ''' Each argument is optional. For the Boolean? ones, a bound expression that yields Nothing
    ''' still overwrites the field with Nothing, which differs from leaving the argument unbound.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property SELECTIONID As InArgument(Of Guid?)
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Boolean?)
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Boolean?)
    Public Property PURGEBATCHES As InArgument(Of Boolean?)
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Boolean?)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CommitMultipleBatchesEditFormData)
      ' Expression is Nothing when no expression is bound, so this check tells "left unbound"
      ' apart from "bound to some value", including a value of Nothing or an empty string.
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CommitMultipleBatchesEditFormData
      ' Global qualification is needed because inside this class the bare name
      ' CommitMultipleBatchesEditForm resolves to this activity itself, not to the web API client
      ' type of the same name.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        ' Differs from the second form's name only by its missing trailing 2; the description and
        ' record type text match that form exactly.
        Return "Commit Multiple Batches Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing a commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

  End Class

End Namespace
