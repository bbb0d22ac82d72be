' Two activities that work together to query goal status rows for a KPI instance. The
' filter-assign activity copies its bound start date, end date and row limit onto a
' KPIInstanceGoalStatusDataListFilterData object. The load activity takes such an object through
' FilterData, together with the record id, and passes both to
' KPIInstanceGoalStatusDataList.GetRows. The two classes share no fields. They connect through the
' filter object that the workflow carries between them, so a workflow that wants filtering must
' fill the filter before the load runs.
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Expressions
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance


Namespace DataLists.KPIInstance
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIInstanceGoalStatusDataList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class KPIInstanceGoalStatusDataListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListRow)
    
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' This filter object is read at execution time and passed on without any check by this
        ''' activity.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListFilterData)

    
        ''' <summary>
        ''' The record id and the filter are both resolved from the same context before the single
        ''' GetRows call. Its row array is returned directly to the base.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListFilterData = Me.FilterData.Get(activityContext)
            Return KPIInstanceGoalStatusDataList.GetRows(provider, recordId, filter)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Instance Goal Status Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns one row representing the goal value of a KPI for a given as-of date."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "KPI Instance"
            End Get
        End Property
    
    End Class
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceGoalStatusDataList (Filter Assign Values)")> _
    Public NotInheritable Class KPIInstanceGoalStatusDataListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListFilterData)
    
        ''' <summary>
        ''' Each input is nullable, so a bound expression may legitimately produce Nothing.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of Nullable(Of Date))

    
        Public Property ENDDATE As InArgument(Of Nullable(Of Date))

    
        Public Property MAXROWS As InArgument(Of Nullable(Of Integer))

    
        ''' <summary>
        ''' A field is written only when its argument has an expression bound; an unbound argument
        ''' leaves that field of fd as it was. For example, suppose STARTDATE is bound to a date,
        ''' ENDDATE is unbound, and MAXROWS is bound to an expression that evaluates to Nothing.
        ''' Then fd.STARTDATE gets the date, fd.ENDDATE keeps its previous value, and fd.MAXROWS is
        ''' cleared to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceGoalStatusDataListFilterData)
            If (Me.STARTDATE.Expression IsNot Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If (Me.ENDDATE.Expression IsNot Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
            ' The three checks are independent of each other, so the order in which they run does
            ' not change the result.
            If (Me.MAXROWS.Expression IsNot Nothing) Then
                fd.MAXROWS = Me.MAXROWS.Get(context)
            End If
        End Sub
    
    End Class
  
End Namespace
