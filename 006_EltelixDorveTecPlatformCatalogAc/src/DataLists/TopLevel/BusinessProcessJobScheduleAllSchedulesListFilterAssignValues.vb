' Workflow activity that writes its single BusinessProcessID argument into the filter-data object
' used by the job schedule list Load activity. This way the list request carries a business
' process ID.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports BB = Eltelix.DorveTec.Workflow.CatalogActivities
Imports WC = Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel
    
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
  <BB.ActivityToolboxInfoAttribute(GetType(BB.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",  _
      "BusinessProcessJobScheduleAllSchedulesList (Filter Assign Values)")>  _
  Public NotInheritable Class BusinessProcessJobScheduleAllSchedulesListFilterAssignValues
    Inherits BB.DataListFilterAssignValues(Of WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListFilterData)
    
    Public Property BusinessProcessID() As InArgument(Of System.Nullable(Of System.Guid))
    
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListFilterData)
      ' Only a bound argument is copied. When it is unbound, the field keeps its previous value,
      ' and a bound Nothing is written as Nothing.
      If (Not (Me.BusinessProcessID.Expression) Is Nothing) Then
        fd.BusinessProcessID = Me.BusinessProcessID.Get(context)
      End If
    End Sub
  End Class
  
End Namespace
