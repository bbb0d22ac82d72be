' Defines activities for two data lists of a workflow instance's Business Activity records, a
' plain list and a timeline variant, each with a Load activity and a Filter Assign Values
' activity. The two pairs differ only in their row and filter data types, the GetRows class they
' call and their catalog strings. A Filter Assign Values activity fills a filter data object from
' whichever detail flags are bound. The Load activity reads ContextRecordId and FilterData from
' the context and passes both, with the provider, to GetRows. Both Load activities report Workflow
' Instance Info as their context record type.
#Region "Using directives"
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner
#End Region

Namespace DataLists.WorkflowInstanceInfo

#Region "Activities"

    ' 
    ' Activities for the WorkflowInstanceBusinessActivityDataList DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowInstanceBusinessActivityDataList (Load)")> _
<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowInstanceBusinessActivityDataListLoad
    Inherits DataListLoad(Of WorkflowInstanceBusinessActivityDataListRow)

    ''' <summary>
    ''' Context record id, read once per execution and passed as GetRows' second argument.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' Filter object of the type WorkflowInstanceBusinessActivityDataListFilterAssignValues fills,
    ''' passed as GetRows' third argument.
    ''' </summary>
    Public Property FilterData As InArgument(Of WorkflowInstanceBusinessActivityDataListFilterData)

    ''' <summary>
    ''' Both arguments are read from the same activity context when the activity runs and are
    ''' forwarded without checks. The rows come back exactly as GetRows returns them.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowInstanceBusinessActivityDataListRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As WorkflowInstanceBusinessActivityDataListFilterData = Me.FilterData.Get(activityContext)
        Dim rows As WorkflowInstanceBusinessActivityDataListRow() = WorkflowInstanceBusinessActivityDataList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Workflow Instance Business Activity Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "A list of the Business Activity records that exist for a given workflow instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Same context record type as the timeline loader, so both lists take the same kind of
            ' record id.
            Return "Workflow Instance Info"
        End Get
    End Property


End Class

''' <summary>
''' Fills only the filter data's two detail flags; it has no Designer attribute, unlike the Load
''' class.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInstanceBusinessActivityDataList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowInstanceBusinessActivityDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowInstanceBusinessActivityDataListFilterData)

    ''' <summary>Returns more detailed activity information</summary>
    Public Property INCLUDE_MEDIUM_LEVEL_DETAILS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>returns even more detailed activity information (if possible)
    '''             
    '''             Note: This option will slow down the DataList especially if being filtered by context record.</summary>
    Public Property INCLUDE_LOW_LEVEL_DETAILS As InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' The two flags are copied independently. If only INCLUDE_LOW_LEVEL_DETAILS is bound to True,
    ''' fd.INCLUDE_LOW_LEVEL_DETAILS becomes True while fd.INCLUDE_MEDIUM_LEVEL_DETAILS keeps its
    ''' prior value, because this method never makes one flag imply the other.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WorkflowInstanceBusinessActivityDataListFilterData)
        If INCLUDE_MEDIUM_LEVEL_DETAILS.Expression IsNot Nothing Then
            fd.INCLUDE_MEDIUM_LEVEL_DETAILS = INCLUDE_MEDIUM_LEVEL_DETAILS.Get(context)
        End If
        If INCLUDE_LOW_LEVEL_DETAILS.Expression IsNot Nothing Then
            fd.INCLUDE_LOW_LEVEL_DETAILS = INCLUDE_LOW_LEVEL_DETAILS.Get(context)
        End If
    End Sub
End Class

    ' 
    ' Activities for the WorkflowInstanceBusinessActivityTimelineDataList DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowInstanceBusinessActivityTimelineDataList (Load)")> _
<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowInstanceBusinessActivityTimelineDataListLoad
    Inherits DataListLoad(Of WorkflowInstanceBusinessActivityTimelineDataListRow)

    ''' <summary>
    ''' Record id passed to the timeline GetRows, read the same way as in the plain list loader.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    Public Property FilterData As InArgument(Of WorkflowInstanceBusinessActivityTimelineDataListFilterData)

    ''' <summary>
    ''' Same flow as WorkflowInstanceBusinessActivityDataListLoad, but with the timeline row and
    ''' filter types and WorkflowInstanceBusinessActivityTimelineDataList.GetRows. A change to one
    ''' loader's argument handling has to be repeated here to keep the pair consistent.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowInstanceBusinessActivityTimelineDataListRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As WorkflowInstanceBusinessActivityTimelineDataListFilterData = Me.FilterData.Get(activityContext)
        Dim rows As WorkflowInstanceBusinessActivityTimelineDataListRow() = WorkflowInstanceBusinessActivityTimelineDataList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Workflow Instance Business Activity Timeline Data List"
        End Get
    End Property

    ''' <summary>
    ''' The description differs from the plain list's only by naming the timeline calendar as its
    ''' user.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "A list of the Business Activity records that exist for a given workflow instance.  Used by the timeline calendar"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Workflow Instance Info"
        End Get
    End Property


End Class

''' <summary>
''' Timeline counterpart of WorkflowInstanceBusinessActivityDataListFilterAssignValues, with the
''' same two flags and rules. It fills the filter type that
''' WorkflowInstanceBusinessActivityTimelineDataListLoad accepts.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInstanceBusinessActivityTimelineDataList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowInstanceBusinessActivityTimelineDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of WorkflowInstanceBusinessActivityTimelineDataListFilterData)

    ''' <summary>Returns more detailed activity information</summary>
    Public Property INCLUDE_MEDIUM_LEVEL_DETAILS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>returns even more detailed activity information (if possible)
    '''             
    '''             Note: This option will slow down the DataList especially if being filtered by context record.</summary>
    Public Property INCLUDE_LOW_LEVEL_DETAILS As InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' The bound-only rule applies here too: an unbound flag leaves fd as it was, while a bound
    ''' flag that yields Nothing sets the field to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WorkflowInstanceBusinessActivityTimelineDataListFilterData)
        If INCLUDE_MEDIUM_LEVEL_DETAILS.Expression IsNot Nothing Then
            fd.INCLUDE_MEDIUM_LEVEL_DETAILS = INCLUDE_MEDIUM_LEVEL_DETAILS.Get(context)
        End If
        If INCLUDE_LOW_LEVEL_DETAILS.Expression IsNot Nothing Then
            fd.INCLUDE_LOW_LEVEL_DETAILS = INCLUDE_LOW_LEVEL_DETAILS.Get(context)
        End If
    End Sub
End Class

#End Region

End Namespace
