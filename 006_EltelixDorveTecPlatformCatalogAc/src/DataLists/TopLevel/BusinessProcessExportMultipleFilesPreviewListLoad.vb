' Workflow activity that loads the business process export preview list from the web service, one
' row per distinct column value with its record count. The filter-data object comes in through the
' FilterData argument; it is the same type the matching Filter Assign Values activity fills.
' GetDataListRows passes that object and the provider to the static GetRows call. The read-only
' properties give the catalog name, description and context record type.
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
      "BusinessProcessExportMultipleFilesPreviewList (Load)")>  _
  Public NotInheritable Class BusinessProcessExportMultipleFilesPreviewListLoad
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListRow)
    
    Public Property FilterData() As InArgument(Of WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListFilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListRow()
      Dim fd As WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListFilterData
      ' Get evaluates the argument in the current activity context, so the filter is read when
      ' this activity runs, after earlier activities in the workflow have had a chance to set its
      ' fields.
      fd = Me.FilterData.Get(activityContext)
      Dim result() As WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewListRow
      ' The filter object goes to GetRows as is, and the rows come back unchanged as this
      ' activity's result.
      result = WC.DataLists.TopLevel.BusinessProcessExportMultipleFilesPreviewList.GetRows(provider, fd)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Export Multiple Files Preview List"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays a list of distinct values from a column and record counts for each.  This represents all"& _ 
            " files to be downloaded for a business process export."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
