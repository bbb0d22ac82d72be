' Wraps several constituent data lists as workflow activities: one Load activity per list and, for
' each list that takes a filter, a matching Filter Assign Values activity. Each Load activity
' evaluates its FilterData argument for the current execution, passes it with the web service
' provider to the list's shared GetRows call, and returns the row array as is. Each assign
' activity copies onto the filter-data object it is given only those arguments that have a bound
' expression, so a workflow can set some filter fields and leave the rest unchanged. The
' filter-data type an assign activity fills is the same type its Load activity's FilterData
' argument carries. The interaction attribute list takes no filter and has no assign activity.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
#Region "Load activity for ConstituentFormatAddressListLoad"
''' <summary>
''' The toolbox attribute names an embedded icon resource and the label shown in the workflow
''' designer toolbox. The Designer attribute binds this activity to the shared DataListLoadDesigner.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentFormatAddressList (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ConstituentFormatAddressListLoad
    Inherits DataListLoad(Of ConstituentFormatAddressListRow)

    ''' <summary>
    ''' Holds the whole filter object, evaluated once per execution in GetDataListRows. Its type is
    ''' the one ConstituentFormatAddressListFilterAssignValues below writes to.
    ''' </summary>
    Public Property FilterData As InArgument(Of ConstituentFormatAddressListFilterData)

    ''' <summary>
    ''' Called by the DataListLoad base with a provider it has already built. This override only
    ''' reads the filter and delegates, so it does no filtering of its own.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentFormatAddressListRow()
        ' The value must be read through the context rather than kept on the activity, because one
        ' activity instance can run in many executions.
        Dim filter As ConstituentFormatAddressListFilterData = Me.FilterData.Get(activityContext)
        ' The array is returned unchanged. Nothing here copies, sorts or checks it, so an empty or
        ' Nothing result from GetRows reaches the base as it is.
        Dim rows() As ConstituentFormatAddressListRow = ConstituentFormatAddressList.GetRows(provider, filter)
        Return rows
    End Function

    ''' <summary>
    ''' These three overrides return constant strings that describe the catalog spec. They do not
    ''' depend on the context or the filter.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Format Address List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Builds a constituent "
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class
#End Region
#Region "FilterAssignValues activity for ConstituentFormatAddressListFilterAssignValues"
''' <summary>
''' Uses the same toolbox attribute pattern as the Load activity, but with the assign icon and no
''' custom designer.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentFormatAddressList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFormatAddressListFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentFormatAddressListFilterData)

    ''' <summary>
    ''' Each argument maps one to one onto the same-named field of the filter data. The Guid?
    ''' arguments are nullable, so a bound expression can yield Nothing.
    ''' </summary>
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Guid?)
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of Guid?)

    ''' <summary>
    ''' Writes onto fd field by field, and the Expression check separates an unbound argument from a
    ''' bound one. For example, with only CITY bound to "Springfield" and STATEID bound to an
    ''' expression yielding Nothing: fd.CITY becomes "Springfield" and fd.STATEID is set to Nothing.
    ''' ADDRESSBLOCK, POSTCODE and COUNTRYID keep whatever fd already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentFormatAddressListFilterData)
        If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        End If
        If Me.CITY.Expression IsNot Nothing Then
            fd.CITY = Me.CITY.Get(context)
        End If
        If Me.STATEID.Expression IsNot Nothing Then
            fd.STATEID = Me.STATEID.Get(context)
        End If
        If Me.POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = Me.POSTCODE.Get(context)
        End If
        If Me.COUNTRYID.Expression IsNot Nothing Then
            fd.COUNTRYID = Me.COUNTRYID.Get(context)
        End If
    End Sub
End Class
#End Region
End Namespace
Namespace DataLists.TopLevel
#Region "Load activity for ConstituentFormattedNameDataListLoad"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentFormattedNameDataList (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ConstituentFormattedNameDataListLoad
    Inherits DataListLoad(Of ConstituentFormattedNameDataListRow)

    ''' <summary>
    ''' Carries the filter object whose only field, NAMEFORMATFUNCTIONID, is set by the assign
    ''' activity below.
    ''' </summary>
    Public Property FilterData As InArgument(Of ConstituentFormattedNameDataListFilterData)

    ''' <summary>
    ''' Follows the same flow as the address list load: read the filter for this execution, call
    ''' GetRows with the provider, and return the rows.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentFormattedNameDataListRow()
        Dim filter As ConstituentFormattedNameDataListFilterData = Me.FilterData.Get(activityContext)
        Dim rows() As ConstituentFormattedNameDataListRow = ConstituentFormattedNameDataList.GetRows(provider, filter)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Formatted Name Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list that contains the formatted name for a constituent using the given name format function."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class
#End Region
#Region "FilterAssignValues activity for ConstituentFormattedNameDataListFilterAssignValues"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentFormattedNameDataList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFormattedNameDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentFormattedNameDataListFilterData)

    ''' <summary>
    ''' This is the only filter field. When the argument is unbound, fd.NAMEFORMATFUNCTIONID is left
    ''' untouched rather than cleared.
    ''' </summary>
    Public Property NAMEFORMATFUNCTIONID As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Assign values to the data list filter object.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentFormattedNameDataListFilterData)

        If Me.NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
            fd.NAMEFORMATFUNCTIONID = Me.NAMEFORMATFUNCTIONID.Get(context)
        End If
    End Sub
End Class
#End Region
End Namespace
Namespace DataLists.TopLevel
#Region "Load activity for ConstituentInactivityReasonCodesListLoad"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInactivityReasonCodesList (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ConstituentInactivityReasonCodesListLoad
    Inherits DataListLoad(Of ConstituentInactivityReasonCodesListRow)

    Public Property FilterData As InArgument(Of ConstituentInactivityReasonCodesListFilterData)

    ''' <summary>
    ''' Delegates to ConstituentInactivityReasonCodesList.GetRows with the filter read for this
    ''' execution and returns its array unchanged.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentInactivityReasonCodesListRow()
        Dim filter As ConstituentInactivityReasonCodesListFilterData = Me.FilterData.Get(activityContext)
        Dim rows() As ConstituentInactivityReasonCodesListRow = ConstituentInactivityReasonCodesList.GetRows(provider, filter)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Inactivity Reason Codes List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list of reason codes."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class
#End Region
#Region "FilterAssignValues activity for ConstituentInactivityReasonCodesListFilterAssignValues"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInactivityReasonCodesList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInactivityReasonCodesListFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentInactivityReasonCodesListFilterData)

    ''' <summary>
    ''' Once bound, the nullable Boolean can carry True, False or Nothing, and each of these is
    ''' written to fd. When unbound, nothing is written and fd keeps its prior value.
    ''' </summary>
    Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

    Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInactivityReasonCodesListFilterData)
        If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then
            fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
        End If
    End Sub
End Class
#End Region
End Namespace
Namespace DataLists.TopLevel
#Region "Load activity for ConstituentInteractionAttributeDataListLoad"
''' <summary>
''' This list has no filter, so the class declares no FilterData argument and no matching assign
''' activity exists.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionAttributeDataList (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ConstituentInteractionAttributeDataListLoad
    Inherits DataListLoad(Of ConstituentInteractionAttributeDataListRow)

    ''' <summary>
    ''' activityContext goes unused here because there is no argument to evaluate. The rows depend
    ''' only on the provider.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentInteractionAttributeDataListRow()
        Dim rows() As ConstituentInteractionAttributeDataListRow = ConstituentInteractionAttributeDataList.GetRows(provider)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Interaction Attribute Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list for all attribute values for a constituent Interaction."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class
#End Region
End Namespace
Namespace DataLists.TopLevel
#Region "Load activity for ConstituentMailOutputListLoad"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMailOutputList (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ConstituentMailOutputListLoad
    Inherits DataListLoad(Of ConstituentMailOutputListRow)

    ''' <summary>
    ''' Filled by ConstituentMailOutputListFilterAssignValues, which can set up to eight fields on
    ''' it.
    ''' </summary>
    Public Property FilterData As InArgument(Of ConstituentMailOutputListFilterData)

    ''' <summary>
    ''' Follows the same read-and-delegate flow. The filter object read here is passed straight to
    ''' GetRows, and none of its fields are checked.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMailOutputListRow()
        Dim filter As ConstituentMailOutputListFilterData = Me.FilterData.Get(activityContext)
        Dim rows() As ConstituentMailOutputListRow = ConstituentMailOutputList.GetRows(provider, filter)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Mail Output List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns a list of records from the correspondence process in constituent mail form."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property
End Class
#End Region
#Region "FilterAssignValues activity for ConstituentMailOutputListFilterAssignValues"
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMailOutputList (Filter Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentMailOutputListFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentMailOutputListFilterData)

    ''' <summary>
    ''' Each argument is nullable, so a bound expression that yields Nothing clears the matching
    ''' filter field. Unbound arguments are skipped entirely.
    ''' </summary>
    Public Property SELECTIONID As InArgument(Of Nullable(Of Guid))
    Public Property EXCLUDEMAIL As InArgument(Of Nullable(Of Boolean))
    Public Property EXCLUDEPHONE As InArgument(Of Nullable(Of Boolean))
    Public Property EXCLUDEEMAIL As InArgument(Of Nullable(Of Boolean))
    Public Property OWNERID As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' A bound expression yielding Nothing sets fd.STARTDATE to Nothing rather than to any default
    ''' date.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of Nullable(Of Date))
    Public Property EXCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))
    Public Property EXCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' The eight checks are independent, and their order does not matter. Each writes a different
    ''' field of fd, and none reads another.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMailOutputListFilterData)
        If Me.SELECTIONID.Expression IsNot Nothing Then
            fd.SELECTIONID = Me.SELECTIONID.Get(context)
        End If
        If Me.EXCLUDEMAIL.Expression IsNot Nothing Then
            fd.EXCLUDEMAIL = Me.EXCLUDEMAIL.Get(context)
        End If
        If Me.EXCLUDEPHONE.Expression IsNot Nothing Then
            fd.EXCLUDEPHONE = Me.EXCLUDEPHONE.Get(context)
        End If
        If Me.EXCLUDEEMAIL.Expression IsNot Nothing Then
            fd.EXCLUDEEMAIL = Me.EXCLUDEEMAIL.Get(context)
        End If
        If Me.OWNERID.Expression IsNot Nothing Then
            fd.OWNERID = Me.OWNERID.Get(context)
        End If
        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If
        If Me.EXCLUDEDECEASED.Expression IsNot Nothing Then
            fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
        End If
        ' As with the other checks, fd.EXCLUDEINACTIVE keeps its current value when the argument
        ' is unbound. Leaving the argument unbound is the only way to keep the value the filter
        ' object already had, since a bound expression yielding Nothing would overwrite it.
        If Me.EXCLUDEINACTIVE.Expression IsNot Nothing Then
            fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
        End If
    End Sub
End Class
#End Region
End Namespace
