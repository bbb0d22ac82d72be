' Workflow activity that loads the matching gift conditions data list through the web API client.
' GetDataListRows evaluates ContextRecordId in the activity context and passes it with the
' provider to MatchingGiftConditionsList.GetRows, returning the rows unchanged. No filter argument
' exists for this list. The catalog properties give its fixed name and description and report
' "Constituent" as the context record type.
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
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "MatchingGiftConditionsList (Load)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionsListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.MatchingGiftConditionsListRow)

    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' This is a single pass-through call: the ID is read once from activityContext and the GetRows
    ''' result is returned with no post-processing.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As MatchingGiftConditionsListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Return MatchingGiftConditionsList.GetRows(provider, p1)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Matching Gift Conditions List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns all matching gift conditions for an organization."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
