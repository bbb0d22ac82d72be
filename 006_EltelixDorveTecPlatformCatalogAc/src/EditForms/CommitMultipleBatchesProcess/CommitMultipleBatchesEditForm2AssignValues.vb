' Workflow activity that only writes workflow argument values into an existing
' CommitMultipleBatchesEditForm2Data, with no load step or catalog spec text of its own. Its nine
' arguments and its assignment body match CommitMultipleBatchesEditForm2 field for field. A field
' added to the data class must therefore be added in both classes to be settable from either
' activity.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess

Namespace EditForms.CommitMultipleBatchesProcess

  ''' <summary>
  ''' The toolbox label marks this as the Assign Values step for the second form. Unlike the edit
  ''' form, load and save activities, it names no Designer.
  ''' </summary>
  <GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesEditForm2 (Assign Values)")>
  Public NotInheritable Class CommitMultipleBatchesEditForm2AssignValues
    Inherits FormDataAssignValues(Of CommitMultipleBatchesEditForm2Data)

    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property COMMITEDIT As InArgument(Of CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES)
    Public Property SELECTIONID As InArgument(Of Guid?)
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Boolean?)
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Boolean?)
    Public Property PURGEBATCHES As InArgument(Of Boolean?)
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Boolean?)
    Public Property SITEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Only bound arguments are copied. For example, binding just PURGEBATCHES to True sets
    ''' fd.PURGEBATCHES to True and leaves the other eight fields as they were.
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

  End Class

End Namespace
