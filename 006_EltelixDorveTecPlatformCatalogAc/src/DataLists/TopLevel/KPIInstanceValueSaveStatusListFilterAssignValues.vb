' Lets a workflow set the status code filter for the KPI instance value save status list. The
' StatusCode argument property is bound in the designer. AssignValuesToFilterData copies its
' evaluated value onto the filter data, but only when an expression is bound.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  DebuggerNonUserCode(),
  ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceValueSaveStatusList (Filter Assign Values)")> _
  Public NotInheritable Class KPIInstanceValueSaveStatusListFilterAssignValues
    Inherits DataListFilterAssignValues(Of KPIInstanceValueSaveStatusListFilterData)

    #Region " FilterData "
      
    <DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)> _
      Private _StatusCode As InArgument(Of KPIInstanceValueSaveStatusListFilterData.StatusCodeVALUES)
    Public Property StatusCode As InArgument(Of KPIInstanceValueSaveStatusListFilterData.StatusCodeVALUES)
        Get
          Return _StatusCode
        End Get
        Set(value As InArgument(Of KPIInstanceValueSaveStatusListFilterData.StatusCodeVALUES))
          _StatusCode = value
        End Set
    End Property


    #End Region

    ''' <summary>
    ''' If StatusCode is unbound, the method changes nothing and fd keeps the status code it already
    ''' had. If it is bound, the value is read through the activity context and assigned.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As KPIInstanceValueSaveStatusListFilterData)
      Dim argExpression As System.Activities.Activity

      argExpression = _StatusCode.Expression
      If argExpression IsNot Nothing Then
        fd.StatusCode = _StatusCode.Get(context)
      End If

       
    End Sub

  End Class
End Namespace
