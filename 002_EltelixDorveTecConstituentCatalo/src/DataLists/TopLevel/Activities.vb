' Wraps constituent profile dashboard data lists as workflow activities of two kinds. Each Load
' class reads a filter-data object from its FilterData argument at run time. It passes that
' object, with the web service provider its base class supplies, to the matching data list's
' shared GetRows and returns the resulting row array. Each Filter Assign Values class copies its
' bound arguments onto a filter-data object, skipping any argument that has no expression. For the
' four data lists that have both kinds here, the filter-data type an assign class fills is the
' same type the Load class takes as FilterData.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports BBDorveTec = Eltelix.DorveTec

Namespace DataLists.TopLevel

''' <summary>
''' Fills the giving history data list's filter data from workflow arguments; the toolbox attribute
''' supplies the icon resource name and the display name shown for the activity.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
"ConstituentProfileDashboardGivingHistoryDatalist (Filter Assign Values)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingHistoryDatalistFilterAssignValues
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardGivingHistoryDatalistFilterData)

    ''' <summary>
    ''' Nullable so that a bound expression may yield no constituent; that Nothing is then written
    ''' into the filter data instead of being skipped.
    ''' </summary>
    Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISVISIBLE() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Called with the filter-data object to update. It writes only fields whose argument has an
    ''' expression bound, so earlier values survive on the rest. For example, with CONSTITUENTID
    ''' bound to a Guid and ISVISIBLE unbound, fd.CONSTITUENTID becomes that Guid and fd.ISVISIBLE
    ''' is left as it was.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, _
        ByVal fd As ConstituentProfileDashboardGivingHistoryDatalistFilterData)

        ' The test is on the binding, not on the value: a bound expression that evaluates to
        ' Nothing still overwrites the field with Nothing.
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If

        ' Independent of the previous block, so the two fields can be bound in any combination,
        ' including neither, which leaves fd untouched.
        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If

    End Sub
End Class

''' <summary>
''' Loads giving summary rows. The Designer attribute gives it the shared data list load designer
''' surface, and the toolbox attribute sets its icon and label.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
    GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardGivingSummaryDatalist (Load)"), _
    CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(BBDorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class ConstituentProfileDashboardGivingSummaryDatalistLoad
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardGivingSummaryDatalistRow)

    ''' <summary>
    ''' Holds the complete filter object for the query. Individual fields are set on it elsewhere,
    ''' for example by the matching Filter Assign Values activity, whose target has the same type.
    ''' </summary>
    Public Property FilterData() As InArgument(Of ConstituentProfileDashboardGivingSummaryDatalistFilterData)

    ''' <summary>
    ''' Override the base class calls with a provider and the current activity context; the returned
    ''' array is the activity's rows.
    ''' </summary>
    Protected Overrides Function GetDataListRows( _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal activityContext As CodeActivityContext) _
        As ConstituentProfileDashboardGivingSummaryDatalistRow()

        ' The argument is evaluated against this execution's context, so each run of the activity
        ' reads the filter value current at that point in the workflow.
        Dim filterDataValue As ConstituentProfileDashboardGivingSummaryDatalistFilterData = Me.FilterData.Get(activityContext)

        ' Whatever GetRows returns, including its handling of an unset filter, passes through
        ' unchanged.
        Return ConstituentProfileDashboardGivingSummaryDatalist.GetRows(provider, filterDataValue)
    End Function

    ''' <summary>
    ''' The name and description below are fixed text that identify the catalog data list this
    ''' activity wraps.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Profile Dashboard Giving Summary Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This datalist returns giving summary information that is used by the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Same pattern as the giving history assign class, with a third argument for the currency.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
"ConstituentProfileDashboardGivingSummaryDatalist (Filter Assign Values)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingSummaryDatalistFilterAssignValues
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardGivingSummaryDatalistFilterData)

    Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISVISIBLE() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Applied only when bound; an unbound currency argument leaves any currency already on the
    ''' filter data in place.
    ''' </summary>
    Public Property SELECTEDCURRENCYID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Each of the three fields follows the same rule: copied when its argument has an expression,
    ''' kept otherwise. With all three bound, each field takes its argument's evaluated value,
    ''' Nothing included.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, _
        ByVal fd As ConstituentProfileDashboardGivingSummaryDatalistFilterData)

        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If

        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If

        ' Kept last but independent of the blocks above; reordering the three blocks does not
        ' change the result.
        If SELECTEDCURRENCYID.Expression IsNot Nothing Then
            fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
        End If

    End Sub
End Class

''' <summary>
''' Loads group goals rows using the shared load designer and its own toolbox icon and label.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
"ConstituentProfileDashboardGroupGoalsDatalist (Load)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(BBDorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class ConstituentProfileDashboardGroupGoalsDatalistLoad
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardGroupGoalsDatalistRow)

    ''' <summary>
    ''' Its type matches the object filled by the group goals Filter Assign Values activity below.
    ''' </summary>
    Public Property FilterData() As InArgument(Of ConstituentProfileDashboardGroupGoalsDatalistFilterData)

    ''' <summary>
    ''' Reads the filter object from the context and forwards it with the provider to the group
    ''' goals data list's GetRows.
    ''' </summary>
    Protected Overrides Function GetDataListRows( _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal activityContext As CodeActivityContext) _
        As ConstituentProfileDashboardGroupGoalsDatalistRow()

        Dim filterDataValue As ConstituentProfileDashboardGroupGoalsDatalistFilterData = Me.FilterData.Get(activityContext)

        Return ConstituentProfileDashboardGroupGoalsDatalist.GetRows(provider, filterDataValue)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Profile Dashboard Group Goals Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This datalist returns group goals for use in the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Sets constituent, visibility and currency on group goals filter data. It has the same three
''' arguments and the same skip-when-unbound rule as the giving summary assign class.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
"ConstituentProfileDashboardGroupGoalsDatalist (Filter Assign Values)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupGoalsDatalistFilterAssignValues
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardGroupGoalsDatalistFilterData)

    Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISVISIBLE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SELECTEDCURRENCYID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' An argument without an expression is not evaluated at all, so only bound arguments read from
    ''' the context.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, _
        ByVal fd As ConstituentProfileDashboardGroupGoalsDatalistFilterData)

        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If

        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If

        If SELECTEDCURRENCYID.Expression IsNot Nothing Then
            fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
        End If

    End Sub
End Class

''' <summary>
''' Loads group member giving summary rows; the same load pattern as the other Load classes, with a
''' different row and filter type.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
    GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardGroupMemberGivingSummaryDatalist (Load)"), _
    CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(BBDorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberGivingSummaryDatalistLoad
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow)

    ''' <summary>
    ''' The filter object is passed whole; the base class and this method do not pick individual
    ''' fields out of it.
    ''' </summary>
    Public Property FilterData() As InArgument(Of ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterData)

    ''' <summary>
    ''' Evaluates FilterData in this activity context and returns the rows the group member giving
    ''' summary data list gives for it.
    ''' </summary>
    Protected Overrides Function GetDataListRows( _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal activityContext As CodeActivityContext) _
        As ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow()

        Dim filterDataValue As ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterData = Me.FilterData.Get(activityContext)

        Return ConstituentProfileDashboardGroupMemberGivingSummaryDatalist.GetRows(provider, filterDataValue)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Profile Dashboard Group Member Giving Summary Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "List of constituent group's members giving for use in the constituent profile report."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Assigns values to group member giving summary filter data. It has the same three arguments as
''' the other currency-aware assign classes.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
"ConstituentProfileDashboardGroupMemberGivingSummaryDatalist (Filter Assign Values)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterAssignValues
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterData)

    Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISVISIBLE() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SELECTEDCURRENCYID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Partial binding is allowed. With only SELECTEDCURRENCYID bound, just that field changes, and
    ''' the constituent and visibility fields keep their prior values.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, _
        ByVal fd As ConstituentProfileDashboardGroupMemberGivingSummaryDatalistFilterData)

        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If

        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If

        If SELECTEDCURRENCYID.Expression IsNot Nothing Then
            fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
        End If

    End Sub
End Class

''' <summary>
''' Loads prospect plan rows for a group's members through the shared load designer.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
"ConstituentProfileDashboardGroupMemberProspectPlansDatalist (Load)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(BBDorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberProspectPlansDatalistLoad
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow)

    ''' <summary>
    ''' Set this argument to the filter object an assign activity of the matching type has
    ''' populated.
    ''' </summary>
    Public Property FilterData() As InArgument(Of ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData)

    ''' <summary>
    ''' The filter value is read once per call and passed straight to GetRows with the provider.
    ''' </summary>
    Protected Overrides Function GetDataListRows( _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal activityContext As CodeActivityContext) _
        As ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow()

        Dim filterDataValue As ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData = Me.FilterData.Get(activityContext)

        Return ConstituentProfileDashboardGroupMemberProspectPlansDatalist.GetRows(provider, filterDataValue)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Profile Dashboard Group Member Prospect Plans Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "List of prospect plans for a constituent group's members for use in the constituent profile report."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Assigns values to group member prospect plans filter data. It has only the constituent and
''' visibility arguments and no currency argument.
''' </summary>
<BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfo( _
GetType(BBDorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
"ConstituentProfileDashboardGroupMemberProspectPlansDatalist (Filter Assign Values)"), _
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterAssignValues
    Inherits BBDorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData)

    Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISVISIBLE() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Both fields use the same rule: overwrite when bound, keep the earlier value when not.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, _
        ByVal fd As ConstituentProfileDashboardGroupMemberProspectPlansDatalistFilterData)

        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If

        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If

    End Sub
End Class

End Namespace
