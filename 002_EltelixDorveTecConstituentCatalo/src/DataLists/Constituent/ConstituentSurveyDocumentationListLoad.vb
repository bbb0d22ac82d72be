' Workflow activity that loads the constituent survey documentation data list rows through the web
' API client. GetDataListRows evaluates ContextRecordId and FilterData in the current activity
' context and forwards them, with the provider, to ConstituentSurveyDocumentationList.GetRows. The
' filter it reads is the type that ConstituentSurveyDocumentationListFilterAssignValues fills. The
' catalog name, description and context record type are fixed strings.
Option Strict On
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<Designer(GetType(DataListLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentSurveyDocumentationList (Load)")> _
Public NotInheritable Class ConstituentSurveyDocumentationListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ConstituentSurveyDocumentationListRow)

    Public Property ContextRecordId As InArgument(Of String)
    Public Property FilterData As InArgument(Of ConstituentSurveyDocumentationListFilterData)

    ''' <summary>
    ''' The array from GetRows is returned as is, with no filtering, sorting or copying in this
    ''' method. Any narrowing of the rows comes only from what p2 carries to GetRows.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentSurveyDocumentationListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Dim p2 As ConstituentSurveyDocumentationListFilterData = Me.FilterData.Get(activityContext)
        Return ConstituentSurveyDocumentationList.GetRows(provider, p1, p2)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Survey Documentation List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list of all survey documentation for the given constituent."
        End Get
    End Property

    ''' <summary>
    ''' The record type "Constituent" matches the meaning of ContextRecordId, which is read as the
    ''' ID of that record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
