' Workflow activity that fetches the job schedule rows for business processes from the web
' service. It reads a filter-data object from its FilterData argument; this is the same type the
' matching Filter Assign Values activity fills with a BusinessProcessID. It passes that object,
' together with the provider supplied by the DataListLoad base, to the static GetRows call. The
' read-only properties give the list's catalog name, description and context record type.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports BB = Eltelix.DorveTec.Workflow.CatalogActivities
Imports WC = Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports WS = Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
  <System.ComponentModel.Designer(GetType(BB.DataListLoadDesigner))>  _
  <BB.ActivityToolboxInfoAttribute(GetType(BB.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",  _
      "BusinessProcessJobScheduleAllSchedulesList (Load)")>  _
  Public NotInheritable Class BusinessProcessJobScheduleAllSchedulesListLoad
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListRow)
    
    ''' <summary>
    ''' Bound in the workflow to a filter object. This activity reads it but does not set any of its
    ''' fields.
    ''' </summary>
    Public Property FilterData() As InArgument(Of WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListFilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListRow()
      Dim fd As WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListFilterData
      fd = Me.FilterData.Get(activityContext)
      Dim result() As WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesListRow
      ' Returns the array from GetRows directly as the result for the base class.
      result = WC.DataLists.TopLevel.BusinessProcessJobScheduleAllSchedulesList.GetRows(provider, fd)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Job Schedule All Schedules List"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays a list of all SQL job schedules for business processes."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
