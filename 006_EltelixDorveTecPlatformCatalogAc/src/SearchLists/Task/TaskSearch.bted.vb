Option Infer On
Option Strict On
Option Explicit On


Imports System.Activities
Imports Microsoft.VisualBasic.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Workflow.CatalogActivities




Namespace SearchLists.Task

    '''--------------------------------------------------------------------------------------
    ''' <summary>
    '''   Represents the Task Search Load activity.
    ''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "TaskSearch (Load)")> _
    <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class TaskSearchLoad
        Inherits SearchListLoad

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the name of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Task Search"
            End Get
        End Property

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the description of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search for a task."
            End Get
        End Property

        '''--------------------------------------------------------------------------------------
        ''' <summary>
        '''   Gets the context record type of the search list.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

        ' Main begin
' Main end

        Public Property [NAME]() As InArgument(Of String)


        '''--------------------------------------------------------------------------------------
        ''' <returns>
        ''' The search list rows.
        ''' </returns>
        ''' <param name="provider">
        ''' The provider.
        ''' </param>
        ''' <param name="activityContext">
        ''' The activity context.
        ''' </param>
        ''' <remarks>
        ''' Gets the search list rows.
        ''' </remarks>
        Protected Overrides Function GetSearchListRows _
                (
                    provider As DorveTecWebServiceProvider,
                    activityContext As CodeActivityContext
                ) As String()

            ' A new filter object is built on every run, so no filter value carries over from an
            ' earlier execution of this activity.
            Dim fd As New WebApiClient.SearchLists.Task.TaskSearchFilterData
            ' The filter must be filled in before the lookup below, which receives the filter
            ' object as it stands at that point.
            AssignValuesToFilterData(activityContext, fd)

            ' The IDs from the web service are returned as they come, with no filtering or
            ' reordering here.
            Dim results As String() = WebApiClient.SearchLists.Task.TaskSearch.GetIDs(provider, fd)

            Return results

        End Function

        ''' <summary>
        ''' Task search takes only a name filter, so this copies at most one value.
        ''' </summary>
        Private Sub AssignValuesToFilterData _
                (
                    context As CodeActivityContext,
                    fd As WebApiClient.SearchLists.Task.TaskSearchFilterData
                )

            ' When NAME is unbound, it is skipped and the filter field keeps whatever the new
            ' object holds. A bound NAME that evaluates to Nothing is still copied.
            If (NAME.Expression IsNot Nothing) Then fd.NAME = NAME.Get(context)

        End Sub

    End Class

End Namespace
