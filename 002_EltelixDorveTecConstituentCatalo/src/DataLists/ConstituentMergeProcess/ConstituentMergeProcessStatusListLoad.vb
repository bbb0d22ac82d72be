' Workflow activity that loads status rows for runs of the constituent merge process.
' GetDataListRows evaluates the merge process record ID and a filter object in the activity
' context. It passes both, with the web service provider, to
' ConstituentMergeProcessStatusList.GetRows and returns that array unchanged. The catalog
' properties identify the list and report that its context record is a merge process, not a
' constituent.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ConstituentMergeProcess
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.ConstituentMergeProcess
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMergeProcessStatusList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentMergeProcessStatusListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of ConstituentMergeProcessStatusListRow)

        ''' <summary>
        ''' Holds the ID of the merge process record whose runs are listed, passed on as a string.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' The filter object is forwarded to GetRows exactly as evaluated, with no defaults or
        ''' checks applied in this class.
        ''' </summary>
        Public Property FilterData As InArgument(Of ConstituentMergeProcessStatusListFilterData)


        ''' <summary>
        ''' Evaluates the ID first and then the filter, both in this execution's context, and makes
        ''' one GetRows call with them. The result is returned without sorting or trimming.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentMergeProcessStatusListRow()
            Dim rv As ConstituentMergeProcessStatusListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            Dim p_FilterData As ConstituentMergeProcessStatusListFilterData
            p_FilterData = Me.FilterData.Get(activityContext)
            rv = ConstituentMergeProcessStatusList.GetRows(provider, p_ContextRecordId, p_FilterData)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Merge Process Status List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist displays a sataus list for executions of the constituent merge process."
            End Get
        End Property
        ''' <summary>
        ''' Declares a merge process as the context record. ContextRecordId must therefore carry
        ''' that process's ID, not a constituent's ID.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
End Namespace
