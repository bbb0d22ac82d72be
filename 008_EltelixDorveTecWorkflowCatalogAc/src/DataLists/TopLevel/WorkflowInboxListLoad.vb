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
  ''' Lists workflow inbox rows by calling WorkflowInboxList.GetRows through the web service
  ''' provider it is given. It is exposed as a data list load activity with no arguments of its own
  ''' and no context record.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowInboxList (Load)")> _
  Public NotInheritable Class WorkflowInboxListLoad
    Inherits DataListLoad(Of WorkflowInboxListRow)
    
    ''' <summary>
    ''' The activity context is not read, so nothing bound in the workflow can change which rows
    ''' come back; the provider alone drives the call.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowInboxListRow()
      
      ' The rows go back exactly as GetRows returns them. Nothing is filtered or sorted here.
      Dim data as WorkflowInboxListRow() = WorkflowInboxList.GetRows(provider)
      Return data
      
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Inbox List"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns all workflow inbox records."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        ' The empty context record type matches the load taking no record id: the list is top
        ' level, not scoped to any one record.
        Return ""
      End Get
    End Property
    
  End Class
  
End Namespace
