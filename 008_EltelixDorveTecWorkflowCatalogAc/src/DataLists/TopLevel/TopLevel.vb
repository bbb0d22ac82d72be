' Holds workflow activities for three data lists: a filter assigner for the system log list, a
' loader and a filter assigner for the task list for a user, and a loader for the triggers list. A
' Load activity overrides GetDataListRows to read its input arguments from the
' CodeActivityContext, pass them with the web service provider to the matching GetRows call, and
' return that array unchanged. A Filter Assign Values activity overrides AssignValuesToFilterData
' to copy bound arguments into a filter data object. That object is the type a Load activity's
' FilterData argument accepts. Each Load activity also reports a fixed catalog name, description
' and context record type.
#Region "Using directives"
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner
#End Region

Namespace DataLists.TopLevel

#Region "Activities"

    ' 
    ' Activities for the WorkflowSystemLogList DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowSystemLogList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowSystemLogListFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowSystemLogListFilterData)

    ''' <summary>The Start Date</summary>
    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>The End Date</summary>
    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>Maximum amount of records</summary>
    Public Property MAXRECORDS As InArgument(Of WorkflowSystemLogListFilterData.MAXRECORDSVALUES)

    ''' <summary>Include Information messages in addition to alerts</summary>
    Public Property INCLUDEINFORMATIONMESSAGES As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>When using this field system will return only most recent alerts.</summary>
    Public Property ALERTSTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>When using this field system will return only most recent alerts.</summary>
    Public Property ALERTENDDATE As InArgument(Of System.Nullable(Of System.DateTime))


    ''' <summary>
    ''' Each of the six arguments is copied into fd only when an expression is bound to it, so an
    ''' unbound argument leaves fd's existing value untouched. A bound expression that yields
    ''' Nothing still overwrites: if fd.STARTDATE already holds a date and STARTDATE is bound to an
    ''' expression returning Nothing, fd.STARTDATE ends up Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WorkflowSystemLogListFilterData)
        If STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        If ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If
        ' MAXRECORDS takes a value of the filter data's own MAXRECORDSVALUES type, not a plain
        ' number, so only values of that type can be assigned.
        If MAXRECORDS.Expression IsNot Nothing Then
            fd.MAXRECORDS = MAXRECORDS.Get(context)
        End If
        If INCLUDEINFORMATIONMESSAGES.Expression IsNot Nothing Then
            fd.INCLUDEINFORMATIONMESSAGES = INCLUDEINFORMATIONMESSAGES.Get(context)
        End If
        ' The alert date range is set separately from STARTDATE and ENDDATE, and this method never
        ' checks one date against another, for example that a start precedes its end.
        If ALERTSTARTDATE.Expression IsNot Nothing Then
            fd.ALERTSTARTDATE = ALERTSTARTDATE.Get(context)
        End If
        If ALERTENDDATE.Expression IsNot Nothing Then
            fd.ALERTENDDATE = ALERTENDDATE.Get(context)
        End If
    End Sub
End Class

    ' 
    ' Activities for the WorkflowTaskListForUser DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowTaskListForUser (Load)")> _
<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowTaskListForUserLoad
    Inherits DataListLoad(Of WorkflowTaskListForUserRow)

    ''' <summary>
    ''' Filter object handed straight to GetRows; its type is the one
    ''' WorkflowTaskListForUserFilterAssignValues fills.
    ''' </summary>
    Public Property FilterData As InArgument(Of WorkflowTaskListForUserFilterData)

    ''' <summary>
    ''' FilterData is read once from the activity context and forwarded with the provider to
    ''' WorkflowTaskListForUser.GetRows. The returned array goes back as is, with no filtering or
    ''' copying here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowTaskListForUserRow()
        Dim filterDataValue As WorkflowTaskListForUserFilterData = Me.FilterData.Get(activityContext)
        Dim rows As WorkflowTaskListForUserRow() = WorkflowTaskListForUser.GetRows(provider, filterDataValue)
        Return rows
    End Function

    ''' <summary>
    ''' Name, description and context record type are fixed strings that identify the data list spec
    ''' this activity loads.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Workflow Task List For User"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Returns all Workflow Tasks assigned to a user (via a Workflow Inbox Assignment."
        End Get
    End Property

    ''' <summary>
    ''' No context record type is named, which matches this activity having no ContextRecordId
    ''' argument.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property


End Class

''' <summary>
''' Unlike the Load classes, this class carries no Designer attribute, only a toolbox entry that
''' uses the assign icon.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowTaskListForUser (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowTaskListForUserFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowTaskListForUserFilterData)

    ''' <summary>Include Completed Assignments</summary>
    Public Property INCLUDECOMPLETED As InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' INCLUDECOMPLETED is set only when bound: a bound Nothing clears fd.INCLUDECOMPLETED, while
    ''' an unbound argument leaves it as it was.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WorkflowTaskListForUserFilterData)
        If INCLUDECOMPLETED.Expression IsNot Nothing Then
            fd.INCLUDECOMPLETED = INCLUDECOMPLETED.Get(context)
        End If
    End Sub
End Class

    ' 
    ' Activities for the WorkflowTriggersDataList DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowTriggersDataList (Load)")> _
<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowTriggersDataListLoad
    Inherits DataListLoad(Of WorkflowTriggersDataListRow)

    ''' <summary>
    ''' No values are read from the activity context: the triggers list is fetched with the provider
    ''' alone, so this class declares neither ContextRecordId nor FilterData.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowTriggersDataListRow()
        Dim rows As WorkflowTriggersDataListRow() = WorkflowTriggersDataList.GetRows(provider)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Workflow Triggers Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Lists the workflow triggers defined in the system."
        End Get
    End Property

    ''' <summary>
    ''' An empty type here fits the fact that GetRows receives no record id for this list.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property


End Class


#End Region

End Namespace
