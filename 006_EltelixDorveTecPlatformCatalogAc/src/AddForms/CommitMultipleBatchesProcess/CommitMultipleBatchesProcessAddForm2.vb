' Exposes the commit multiple batches process add form as a workflow activity, with one input
' argument for each field of the form data class. ExecuteDataFormLoad gets a data instance through
' the web service provider. AssignValuesToFormData then writes into that instance only the fields
' whose arguments are bound to an expression. The catalog spec properties return fixed strings
' that name the form spec this activity targets.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.CommitMultipleBatchesProcess
 <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesProcessAddForm2")> _
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
Public NotInheritable Class CommitMultipleBatchesProcessAddForm2
 Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2Data)

 ''' <summary>
 ''' Each argument name matches a field on the data class. A new field needs both a property here
 ''' and a matching line in AssignValuesToFormData, or the workflow can never set it.
 ''' </summary>
 Public Property NAME As InArgument(Of String)
 Public Property DESCRIPTION As InArgument(Of String)
 Public Property COMMIT As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES)
 Public Property SELECTIONID As InArgument(Of Nullable(Of Guid))
 Public Property CREATEOUTPUTSELECTION As InArgument(Of Nullable(Of Boolean))
 Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Nullable(Of Boolean))
 Public Property PURGEBATCHES As InArgument(Of Nullable(Of Boolean))
 Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Nullable(Of Boolean))
 Public Property SITEID As InArgument(Of Nullable(Of Guid))
 ''' <summary>
 ''' The Expression check tells unbound arguments from bound ones. An unbound SITEID leaves
 ''' fd.SITEID as it was, while a bound expression that yields Nothing writes Nothing over it. The
 ''' order of the assignments does not matter, because each one touches only its own field.
 ''' </summary>
 Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2Data)
  If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
  If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
  If COMMIT.Expression IsNot Nothing Then fd.COMMIT = COMMIT.Get(context)
  If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
  If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
  If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
  If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
  If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
  If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)
 End Sub
 ''' <summary>
 ''' Both context and contextRecordId go unused, so the result depends only on what
 ''' LoadData(provider) returns and not on any parent record or workflow argument.
 ''' </summary>
 Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2Data
  Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2.LoadData(provider)
 End Function
 Public Overrides ReadOnly Property CatalogSpecName As String
  Get
   Return "Commit Multiple Batches Process Add Form 2"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecDescription As String
  Get
   Return "Data form for adding a new commit multiple batches process parameter set."
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecRecordType As String
  Get
   Return "Commit Multiple Batches Process"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
  Get
   Return ""
  End Get
 End Property
End Class
End Namespace
