' Copies the KPI instance list filter fields from workflow arguments into a filter data object.
' Each filter field has an InArgument property that a workflow designer can bind to an expression.
' At run time, AssignValuesToFilterData reads each bound argument through the activity context and
' writes the result to the property of the same name on the filter data it receives. Unbound
' arguments are skipped, so the filter data keeps its earlier value for those fields.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  ''' <summary>
  ''' The attributes mark the class as generated and make the debugger step over it. They also give
  ''' the workflow toolbox an icon resource name and the label shown for this activity.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  DebuggerNonUserCode(),
  ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceList (Filter Assign Values)")> _
  Public NotInheritable Class KPIInstanceListFilterAssignValues
    Inherits DataListFilterAssignValues(Of KPIInstanceListFilterData)

    #Region " FilterData "
      
    ''' <summary>
    ''' Backing fields are hidden from the debugger's variable windows, so only the public argument
    ''' properties appear. Each property is a plain get and set with no checks. Their enum and
    ''' nullable types carry the types the filter data properties accept, which Option Strict
    ''' requires for the assignments below.
    ''' </summary>
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _GOALSTATUS As InArgument(Of KPIInstanceListFilterData.GOALSTATUSVALUES)
    Public Property GOALSTATUS As InArgument(Of KPIInstanceListFilterData.GOALSTATUSVALUES)
        Get
          Return _GOALSTATUS
        End Get
        Set(value As InArgument(Of KPIInstanceListFilterData.GOALSTATUSVALUES))
          _GOALSTATUS = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _ASOFDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ASOFDATE As InArgument(Of System.Nullable(Of Date))
        Get
          Return _ASOFDATE
        End Get
        Set(value As InArgument(Of System.Nullable(Of Date)))
          _ASOFDATE = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _ONLYSHOWINSTANCESWITHVALUES As InArgument(Of System.Nullable(Of Boolean))
    Public Property ONLYSHOWINSTANCESWITHVALUES As InArgument(Of System.Nullable(Of Boolean))
        Get
          Return _ONLYSHOWINSTANCESWITHVALUES
        End Get
        Set(value As InArgument(Of System.Nullable(Of Boolean)))
          _ONLYSHOWINSTANCESWITHVALUES = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _SITEFILTERMODE As InArgument(Of KPIInstanceListFilterData.SITEFILTERMODEVALUES)
    Public Property SITEFILTERMODE As InArgument(Of KPIInstanceListFilterData.SITEFILTERMODEVALUES)
        Get
          Return _SITEFILTERMODE
        End Get
        Set(value As InArgument(Of KPIInstanceListFilterData.SITEFILTERMODEVALUES))
          _SITEFILTERMODE = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _CATEGORY As InArgument(Of String)
    Public Property CATEGORY As InArgument(Of String)
        Get
          Return _CATEGORY
        End Get
        Set(value As InArgument(Of String))
          _CATEGORY = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _TYPEID As InArgument(Of System.Nullable(Of Guid))
    Public Property TYPEID As InArgument(Of System.Nullable(Of Guid))
        Get
          Return _TYPEID
        End Get
        Set(value As InArgument(Of System.Nullable(Of Guid)))
          _TYPEID = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _MaxRows As InArgument(Of KPIInstanceListFilterData.MaxRowsVALUES)
    Public Property MaxRows As InArgument(Of KPIInstanceListFilterData.MaxRowsVALUES)
        Get
          Return _MaxRows
        End Get
        Set(value As InArgument(Of KPIInstanceListFilterData.MaxRowsVALUES))
          _MaxRows = value
        End Set
    End Property


    #End Region

    ''' <summary>
    ''' Runs the same test on all seven fields in a fixed order. An argument whose Expression is
    ''' Nothing was never bound and is left out; a bound argument is evaluated with Get and written
    ''' to fd. The order has no effect, because each step writes a different property.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As KPIInstanceListFilterData)
      ' Reused as scratch space for each argument's bound expression; only its null test matters.
      Dim argExpression As System.Activities.Activity

      argExpression = _GOALSTATUS.Expression
      If argExpression IsNot Nothing Then
        fd.GOALSTATUS = _GOALSTATUS.Get(context)
      End If

       
      ' For the nullable fields, a bound expression that evaluates to Nothing is still copied, so
      ' it clears fd.ASOFDATE. An unbound argument instead leaves the old value in place.
      argExpression = _ASOFDATE.Expression
      If argExpression IsNot Nothing Then
        fd.ASOFDATE = _ASOFDATE.Get(context)
      End If

       
      argExpression = _ONLYSHOWINSTANCESWITHVALUES.Expression
      If argExpression IsNot Nothing Then
        fd.ONLYSHOWINSTANCESWITHVALUES = _ONLYSHOWINSTANCESWITHVALUES.Get(context)
      End If

       
      argExpression = _SITEFILTERMODE.Expression
      If argExpression IsNot Nothing Then
        fd.SITEFILTERMODE = _SITEFILTERMODE.Get(context)
      End If

       
      argExpression = _CATEGORY.Expression
      If argExpression IsNot Nothing Then
        fd.CATEGORY = _CATEGORY.Get(context)
      End If

       
      argExpression = _TYPEID.Expression
      If argExpression IsNot Nothing Then
        fd.TYPEID = _TYPEID.Get(context)
      End If

       
      ' MaxRows is handled last but in the same way as the others. For example, if only MaxRows
      ' and CATEGORY are bound, only those two properties of fd change and the other five keep
      ' their earlier values.
      argExpression = _MaxRows.Expression
      If argExpression IsNot Nothing Then
        fd.MaxRows = _MaxRows.Get(context)
      End If

       
    End Sub

  End Class
End Namespace
