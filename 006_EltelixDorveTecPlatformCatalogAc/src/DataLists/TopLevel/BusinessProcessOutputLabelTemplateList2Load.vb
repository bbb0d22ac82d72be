' Workflow activity that loads the label templates tied to a business process output from the web
' service. Its FilterData argument carries a filter object of the type the matching Filter Assign
' Values activity fills with a status ID and output table key. GetDataListRows reads that object
' and passes it with the provider to the static GetRows call, and the base class takes the
' returned rows. The overridden properties describe the list to the catalog.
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
      "BusinessProcessOutputLabelTemplateList2 (Load)")>  _
  Public NotInheritable Class BusinessProcessOutputLabelTemplateList2Load
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2Row)
    
    Public Property FilterData() As InArgument(Of WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2FilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2Row()
      Dim fd As WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2FilterData
      ' Evaluated at run time in this activity's context, so the filter reflects values assigned
      ' earlier in the workflow.
      fd = Me.FilterData.Get(activityContext)
      Dim result() As WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2Row
      ' The returned array is handed back unchanged.
      result = WC.DataLists.TopLevel.BusinessProcessOutputLabelTemplateList2.GetRows(provider, fd)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Output Label Template List 2"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays a list of label templates associated with a business process output."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
