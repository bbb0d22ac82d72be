Option Explicit On

Imports System
Imports System.Activities
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
  
  ''' <summary>
  ''' Fetches Workflow Log rows through WorkflowSystemLogList.GetRows, narrowed by filter data read
  ''' from a workflow argument at run time. The activity reads FilterData in its context, hands the
  ''' result and the provider to GetRows in one call, and returns that array untouched.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowSystemLogList (Load)")> _
  Public NotInheritable Class WorkflowSystemLogListLoad
    Inherits DataListLoad(Of WorkflowSystemLogListRow)
    
    ''' <summary>
    ''' FilterData is the only input the workflow can bind. It must be set, since Get is called on
    ''' it without a check.
    ''' </summary>
    Public Property FilterData() As InArgument(Of WorkflowSystemLogListFilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowSystemLogListRow()
      
      ' There is no Expression check here, unlike in the add forms. Whatever the bound expression
      ' yields, Nothing included, is handed to GetRows as the filter unchanged.
      Dim fd As WorkflowSystemLogListFilterData = FilterData.Get(activityContext)
      Dim data as WorkflowSystemLogListRow() = WorkflowSystemLogList.GetRows(provider, fd)
      ' The rows are returned as GetRows produced them, with no sorting or paging at this level.
      Return data
      
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow System Log List"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns all Workflow Log records across all workflow instances as well as non-instance messages."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        ' Empty, so the list is not tied to any context record, in line with a description
        ' covering every instance and non-instance message.
        Return ""
      End Get
    End Property
    
  End Class
  
End Namespace
