' Workflow activity that fills the interaction documentation filter object from two arguments.
' Each argument is copied only when an expression is bound to it. Unbound arguments therefore
' leave the matching filter field at its existing value.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ConstituentInteraction
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.ConstituentInteraction
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionDocumentationList (Filter Assign Values)"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionDocumentationListFilterAssignValues
        Inherits Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentInteractionDocumentationListFilterData)

        ''' <summary>
        ''' The argument's type is the filter's own nested enumeration and is not nullable. When
        ''' bound, it always assigns one of that enumeration's values.
        ''' </summary>
        Public Property DOCUMENTATIONTYPECODE As InArgument(Of ConstituentInteractionDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
        Public Property TITLE As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As ConstituentInteractionDocumentationListFilterData)
            If Not (Me.DOCUMENTATIONTYPECODE.Expression Is Nothing) Then fd.DOCUMENTATIONTYPECODE = DOCUMENTATIONTYPECODE.Get(context)
            ' A bound TITLE that evaluates to Nothing clears the title filter. An unbound TITLE
            ' keeps the current value.
            If Not (Me.TITLE.Expression Is Nothing) Then fd.TITLE = TITLE.Get(context)
        End Sub
    End Class
End Namespace
