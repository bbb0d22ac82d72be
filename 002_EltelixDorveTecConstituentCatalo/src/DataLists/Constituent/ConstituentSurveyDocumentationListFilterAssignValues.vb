' Workflow activity that fills a ConstituentSurveyDocumentationListFilterData object from its
' bound arguments, ready for the FilterData argument of ConstituentSurveyDocumentationListLoad. It
' has the same shape as the stewardship plan version: a document type code and a title, each
' copied only when bound.
Option Strict On
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSurveyDocumentationList (Filter Assign Values)")> _
Public NotInheritable Class ConstituentSurveyDocumentationListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentSurveyDocumentationListFilterData)

    Public Property DOCUMENTATIONTYPECODE As InArgument(Of ConstituentSurveyDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
    Public Property TITLE As InArgument(Of String)

    ''' <summary>
    ''' The Expression check separates an unbound argument from a bound one. Example: if only TITLE
    ''' is bound, fd.TITLE takes its evaluated value and fd.DOCUMENTATIONTYPECODE keeps what it held
    ''' before this activity ran.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentSurveyDocumentationListFilterData)
        If Me.DOCUMENTATIONTYPECODE.Expression IsNot Nothing Then fd.DOCUMENTATIONTYPECODE = Me.DOCUMENTATIONTYPECODE.Get(context)
        If Me.TITLE.Expression IsNot Nothing Then fd.TITLE = Me.TITLE.Get(context)
    End Sub

End Class
End Namespace
