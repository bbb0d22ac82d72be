' Two activities that handle the status history of a KPI instance. The filter-assign activity
' writes a data window opening and closing date onto a KPIInstanceStatusHistoryDataListFilterData
' object. The load activity reads that object through FilterData and passes it, with the record id
' and the service provider, to KPIInstanceStatusHistoryDataList.GetRows. The workflow owns the
' filter object and moves it from one activity to the other, so the assignment has to run before
' the load for its values to take effect.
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
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIInstanceStatusHistoryDataList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class KPIInstanceStatusHistoryDataListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListRow)
    
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' The filter arrives as bound by the workflow and reaches GetRows untouched.
        ''' </summary>
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListFilterData)

    
        ''' <summary>
        ''' Both inputs are read from the context before the lookup, and the row array from GetRows
        ''' is handed straight back.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListFilterData = Me.FilterData.Get(activityContext)
            Return KPIInstanceStatusHistoryDataList.GetRows(provider, recordId, filter)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Instance Status History Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists any kpi instance where the status changes from one threshold value to another."
            End Get
        End Property

        ''' <summary>
        ''' This is the kind of record whose id is expected in ContextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "KPI instance"
            End Get
        End Property
    
    End Class
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceStatusHistoryDataList (Filter Assign Values)")> _
    Public NotInheritable Class KPIInstanceStatusHistoryDataListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListFilterData)
    
        ''' <summary>
        ''' Both window bounds are nullable dates, so a bound expression may evaluate to Nothing.
        ''' </summary>
        Public Property DATAWINDOWOPEN As InArgument(Of Nullable(Of Date))

    
        Public Property DATAWINDOWCLOSE As InArgument(Of Nullable(Of Date))

    
        ''' <summary>
        ''' Each bound is copied only when its argument carries an expression. A skipped bound keeps
        ''' whatever the filter already held. For example, with DATAWINDOWOPEN bound to an
        ''' expression giving a date and DATAWINDOWCLOSE left unbound, only fd.DATAWINDOWOPEN
        ''' changes. Binding DATAWINDOWCLOSE to an expression that yields Nothing would instead
        ''' clear that field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPIInstance.KPIInstanceStatusHistoryDataListFilterData)
            If (Me.DATAWINDOWOPEN.Expression IsNot Nothing) Then
                fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
            End If
            If (Me.DATAWINDOWCLOSE.Expression IsNot Nothing) Then
                fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
            End If
        End Sub
    
    End Class
  
End Namespace
