' Workflow activity for the second commit-multiple-batches edit form: it loads
' CommitMultipleBatchesEditForm2Data for a record ID through the web API client and copies bound
' workflow arguments into such a data object. It has the first form's seven arguments plus
' COMMITEDIT and SITEID, nine in all. Each is copied only when an expression is bound.
' CommitMultipleBatchesEditForm2Load and CommitMultipleBatchesEditForm2AssignValues offer these
' two halves as separate activities. They, CommitMultipleBatchesEditForm2Save and this class
' report the same catalog spec text.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess


Namespace EditForms.CommitMultipleBatchesProcess

  <GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesEditForm2"),
    Designer(GetType(EditFormDesigner))>
  Public NotInheritable Class CommitMultipleBatchesEditForm2
    Inherits EditForm(Of CommitMultipleBatchesEditForm2Data)

    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' Typed by the data class's nested COMMITEDITVALUES type, so changing that nested type changes
    ''' what this argument accepts in every Form2 activity that declares it.
    ''' </summary>
    Public Property COMMITEDIT As InArgument(Of CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES)
    Public Property SELECTIONID As InArgument(Of Guid?)
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Boolean?)
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Boolean?)
    Public Property PURGEBATCHES As InArgument(Of Boolean?)
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Boolean?)
    Public Property SITEID As InArgument(Of Guid?)

    ''' <summary>
    ''' The same guard applies to every line below. For example, with SITEID unbound and SELECTIONID
    ''' bound to an expression yielding Nothing, fd.SITEID stays untouched while fd.SELECTIONID
    ''' becomes Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CommitMultipleBatchesEditForm2Data)
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If COMMITEDIT.Expression IsNot Nothing Then fd.COMMITEDIT = COMMITEDIT.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
      If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CommitMultipleBatchesEditForm2Data
      ' Global qualification is needed because in this namespace the bare name
      ' CommitMultipleBatchesEditForm2 resolves to this workflow class, not to the imported web
      ' API client type.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        ' This name, the description and the record type are the same three strings returned by
        ' the Load and Save activities for this form.
        Return "Commit Multiple Batches Edit Form 2"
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
