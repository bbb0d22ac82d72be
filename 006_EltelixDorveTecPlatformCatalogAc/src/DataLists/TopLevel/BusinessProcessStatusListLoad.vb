' Workflow activity that loads the business process status list from the web service.
' GetDataListRows reads the filter-data object bound to FilterData and passes it, with the
' provider from the DataListLoad base, to the static GetRows call. It returns the rows unchanged.
' The read-only properties supply the list's catalog name, description and context record type.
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
      "BusinessProcessStatusList (Load)")>  _
  Public NotInheritable Class BusinessProcessStatusListLoad
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BusinessProcessStatusListRow)
    
    ''' <summary>
    ''' Unlike the batch workflow list load, this list takes a filter object, which is read when the
    ''' activity runs.
    ''' </summary>
    Public Property FilterData() As InArgument(Of WC.DataLists.TopLevel.BusinessProcessStatusListFilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BusinessProcessStatusListRow()
      Dim fd As WC.DataLists.TopLevel.BusinessProcessStatusListFilterData
      fd = Me.FilterData.Get(activityContext)
      Dim result() As WC.DataLists.TopLevel.BusinessProcessStatusListRow
      ' Filter and provider are passed straight through, so any filtering happens in GetRows, not
      ' here.
      result = WC.DataLists.TopLevel.BusinessProcessStatusList.GetRows(provider, fd)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Status List"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns a status list for all business processes."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
