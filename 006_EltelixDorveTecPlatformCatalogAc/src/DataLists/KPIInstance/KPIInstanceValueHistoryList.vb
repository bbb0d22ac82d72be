' Two activities for the value history of a KPI instance. The filter-assign activity places a
' start and an end date on a KPIInstanceValueHistoryListFilterData object. The load activity
' receives that object through FilterData and forwards it, with the record id and the service
' provider, to KPIInstanceValueHistoryList.GetRows. The activities share nothing directly. The
' workflow carries the filter between them, so the dates must be assigned before the load runs.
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
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIInstanceValueHistoryList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class KPIInstanceValueHistoryListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListRow)
    
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' This filter is forwarded as bound and is not checked by this activity.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListFilterData)

    
        ''' <summary>
        ''' The id and the filter are resolved per execution from the given context. The array that
        ''' GetRows yields becomes this activity's result through the base class.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListFilterData = Me.FilterData.Get(activityContext)
            Return KPIInstanceValueHistoryList.GetRows(provider, recordId, filter)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Instance Value History List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the value history for the given KPI."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "KPI Instance"
            End Get
        End Property
    
    End Class
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceValueHistoryList (Filter Assign Values)")> _
    Public NotInheritable Class KPIInstanceValueHistoryListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListFilterData)
    
        ''' <summary>
        ''' Start and end are nullable dates. A bound expression may evaluate to Nothing, and that
        ''' Nothing is then assigned.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of Nullable(Of Date))

    
        Public Property ENDDATE As InArgument(Of Nullable(Of Date))

    
        ''' <summary>
        ''' A filter field is overwritten only when its argument has an expression bound. For
        ''' example, if STARTDATE is bound and ENDDATE is not, fd.STARTDATE takes the new date while
        ''' fd.ENDDATE keeps its earlier value. The two checks do not depend on each other.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceValueHistoryListFilterData)
            If (Me.STARTDATE.Expression IsNot Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If (Me.ENDDATE.Expression IsNot Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
        End Sub
    
    End Class
  
End Namespace
