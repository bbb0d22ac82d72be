' Copies the new business processes list filter fields from workflow arguments into a filter data
' object. The five argument properties are bound to expressions in the workflow designer. At run
' time, AssignValuesToFilterData evaluates only the bound ones and writes each result to the
' property of the same name on the filter data it receives. Fields whose argument has no
' expression keep whatever value the filter data already held.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  DebuggerNonUserCode(),
  ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewBusinessProcessesList (Filter Assign Values)")> _
  Public NotInheritable Class NewBusinessProcessesListFilterAssignValues
    Inherits DataListFilterAssignValues(Of NewBusinessProcessesListFilterData)

    #Region " FilterData "
      
    ''' <summary>
    ''' SHOWCODE uses the filter data's own value enumeration. RECORDTYPEID, INCLUDEALLPRODUCTS and
    ''' the two data window dates are nullable, so a bound expression can also yield no value.
    ''' </summary>
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _SHOWCODE As InArgument(Of NewBusinessProcessesListFilterData.SHOWCODEVALUES)
    Public Property SHOWCODE As InArgument(Of NewBusinessProcessesListFilterData.SHOWCODEVALUES)
        Get
          Return _SHOWCODE
        End Get
        Set(value As InArgument(Of NewBusinessProcessesListFilterData.SHOWCODEVALUES))
          _SHOWCODE = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _RECORDTYPEID As InArgument(Of System.Nullable(Of Guid))
    Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of Guid))
        Get
          Return _RECORDTYPEID
        End Get
        Set(value As InArgument(Of System.Nullable(Of Guid)))
          _RECORDTYPEID = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _INCLUDEALLPRODUCTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property INCLUDEALLPRODUCTS As InArgument(Of System.Nullable(Of Boolean))
        Get
          Return _INCLUDEALLPRODUCTS
        End Get
        Set(value As InArgument(Of System.Nullable(Of Boolean)))
          _INCLUDEALLPRODUCTS = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _DATAWINDOWOPEN As InArgument(Of System.Nullable(Of Date))
    Public Property DATAWINDOWOPEN As InArgument(Of System.Nullable(Of Date))
        Get
          Return _DATAWINDOWOPEN
        End Get
        Set(value As InArgument(Of System.Nullable(Of Date)))
          _DATAWINDOWOPEN = value
        End Set
    End Property


    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _DATAWINDOWCLOSE As InArgument(Of System.Nullable(Of Date))
    Public Property DATAWINDOWCLOSE As InArgument(Of System.Nullable(Of Date))
        Get
          Return _DATAWINDOWCLOSE
        End Get
        Set(value As InArgument(Of System.Nullable(Of Date)))
          _DATAWINDOWCLOSE = value
        End Set
    End Property


    #End Region

    ''' <summary>
    ''' The same test runs on each field: a Nothing Expression means the argument was left unbound
    ''' and is skipped; otherwise Get evaluates it in this context and the result is assigned. For
    ''' example, if only SHOWCODE and RECORDTYPEID are bound, just those two properties of fd are
    ''' written.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As NewBusinessProcessesListFilterData)
      Dim argExpression As System.Activities.Activity

      argExpression = _SHOWCODE.Expression
      If argExpression IsNot Nothing Then
        fd.SHOWCODE = _SHOWCODE.Get(context)
      End If

       
      argExpression = _RECORDTYPEID.Expression
      If argExpression IsNot Nothing Then
        fd.RECORDTYPEID = _RECORDTYPEID.Get(context)
      End If

       
      argExpression = _INCLUDEALLPRODUCTS.Expression
      If argExpression IsNot Nothing Then
        fd.INCLUDEALLPRODUCTS = _INCLUDEALLPRODUCTS.Get(context)
      End If

       
      ' DATAWINDOWOPEN and DATAWINDOWCLOSE are copied independently. Nothing here compares them,
      ' so an open date later than the close date reaches fd as given. Binding only one of them
      ' changes only that end of the window.
      argExpression = _DATAWINDOWOPEN.Expression
      If argExpression IsNot Nothing Then
        fd.DATAWINDOWOPEN = _DATAWINDOWOPEN.Get(context)
      End If

       
      argExpression = _DATAWINDOWCLOSE.Expression
      If argExpression IsNot Nothing Then
        fd.DATAWINDOWCLOSE = _DATAWINDOWCLOSE.Get(context)
      End If

       
    End Sub

  End Class
End Namespace
