' Workflow activity that asks the web service for the batch workflow list rows and hands them to
' its DataListLoad base as an array. It takes no filter argument. The only input GetDataListRows
' uses is the service provider. Three read-only overrides give the fixed name, description and
' context record type that describe the list in the catalog.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports BB = Eltelix.DorveTec.Workflow.CatalogActivities
Imports WC = Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports WS = Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    
  ''' <summary>
  ''' The designer attribute selects the data-list load designer. The toolbox attribute names the
  ''' embedded icon resource and the caption shown in the workflow toolbox.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
  <System.ComponentModel.Designer(GetType(BB.DataListLoadDesigner))>  _
  <BB.ActivityToolboxInfoAttribute(GetType(BB.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png",  _
      "BatchWorkflowList2 (Load)")>  _
  Public NotInheritable Class BatchWorkflowList2Load
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BatchWorkflowList2Row)
    
    ''' <summary>
    ''' Passes the provider to the static GetRows call and returns the array as received, with no
    ''' sorting or checking.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BatchWorkflowList2Row()
      Dim result() As WC.DataLists.TopLevel.BatchWorkflowList2Row
      result = WC.DataLists.TopLevel.BatchWorkflowList2.GetRows(provider)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Workflow List 2"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns a list of all batch workflows."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
