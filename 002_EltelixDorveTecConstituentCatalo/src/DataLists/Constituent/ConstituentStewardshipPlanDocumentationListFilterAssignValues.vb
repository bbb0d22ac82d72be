' Workflow activity that fills a ConstituentStewardshipPlanDocumentationListFilterData object from
' its bound arguments, so the filter can then be given to the FilterData argument of
' ConstituentStewardshipPlanDocumentationListLoad. Its AssignValuesToFilterData override copies
' only the arguments that have an expression bound, and leaves every other field of the filter
' object as it already was.
Option Strict On
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentStewardshipPlanDocumentationList (Filter Assign Values)")> _
Public NotInheritable Class ConstituentStewardshipPlanDocumentationListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentStewardshipPlanDocumentationListFilterData)

    Public Property DOCUMENTATIONTYPECODE As InArgument(Of ConstituentStewardshipPlanDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
    Public Property TITLE As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentStewardshipPlanDocumentationListFilterData)
        ' An argument with no Expression was left unbound in the workflow, so skipping it keeps
        ' whatever DOCUMENTATIONTYPECODE fd already held instead of overwriting it; TITLE below
        ' follows the same rule.
        If Me.DOCUMENTATIONTYPECODE.Expression IsNot Nothing Then fd.DOCUMENTATIONTYPECODE = Me.DOCUMENTATIONTYPECODE.Get(context)
        If Me.TITLE.Expression IsNot Nothing Then fd.TITLE = Me.TITLE.Get(context)
    End Sub

End Class
End Namespace
