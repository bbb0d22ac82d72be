' Copies the new code tables list filter fields from workflow arguments into a filter data object.
' The four argument properties are bound to expressions in the designer. AssignValuesToFilterData
' evaluates each bound argument in the activity context and assigns the result to the property of
' the same name on the filter data. Unbound arguments are skipped, so those properties keep their
' earlier values.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  DebuggerNonUserCode(),
  ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewCodeTablesList (Filter Assign Values)")> _
  Public NotInheritable Class NewCodeTablesListFilterAssignValues
    Inherits DataListFilterAssignValues(Of NewCodeTablesListFilterData)

    #Region " FilterData "
      
    ''' <summary>
    ''' SHOWCODE takes the filter data's own enumeration of values. The other three arguments are
    ''' nullable, so a bound expression may also evaluate to no value.
    ''' </summary>
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _SHOWCODE As InArgument(Of NewCodeTablesListFilterData.SHOWCODEVALUES)
    Public Property SHOWCODE As InArgument(Of NewCodeTablesListFilterData.SHOWCODEVALUES)
        Get
          Return _SHOWCODE
        End Get
        Set(value As InArgument(Of NewCodeTablesListFilterData.SHOWCODEVALUES))
          _SHOWCODE = value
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
    ''' Each field follows the same pattern: it is skipped when the argument's Expression is
    ''' Nothing, and otherwise evaluated with Get and written to fd. The steps are independent, so
    ''' their order does not change the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As NewCodeTablesListFilterData)
      Dim argExpression As System.Activities.Activity

      argExpression = _SHOWCODE.Expression
      If argExpression IsNot Nothing Then
        fd.SHOWCODE = _SHOWCODE.Get(context)
      End If

       
      argExpression = _INCLUDEALLPRODUCTS.Expression
      If argExpression IsNot Nothing Then
        fd.INCLUDEALLPRODUCTS = _INCLUDEALLPRODUCTS.Get(context)
      End If

       
      argExpression = _DATAWINDOWOPEN.Expression
      If argExpression IsNot Nothing Then
        fd.DATAWINDOWOPEN = _DATAWINDOWOPEN.Get(context)
      End If

       
      ' A bound close date is copied without being compared to the open date, so fd receives both
      ' ends exactly as the expressions produced them.
      argExpression = _DATAWINDOWCLOSE.Expression
      If argExpression IsNot Nothing Then
        fd.DATAWINDOWCLOSE = _DATAWINDOWCLOSE.Get(context)
      End If

       
    End Sub

  End Class
End Namespace
