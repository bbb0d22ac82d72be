' Workflow activity that retrieves the letter templates associated with a business process output
' from the web service. At run time, GetDataListRows evaluates the FilterData argument to get a
' filter object whose status ID and table key fields are the ones the matching Filter Assign
' Values activity sets. It then passes that object with the provider from the DataListLoad base to
' the static GetRows call. The read-only overrides supply the catalog name, description and
' context record type.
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
      "BusinessProcessOutputLetterTemplateList2 (Load)")>  _
  Public NotInheritable Class BusinessProcessOutputLetterTemplateList2Load
    Inherits BB.DataListLoad(Of WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2Row)
    
    Public Property FilterData() As InArgument(Of WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2FilterData)
    
    Protected Overrides Function GetDataListRows(ByVal provider As WS.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2Row()
      Dim fd As WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2FilterData
      ' Reading the argument through the activity context gives the value current at execution,
      ' not at design time.
      fd = Me.FilterData.Get(activityContext)
      Dim result() As WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2Row
      ' Both inputs are forwarded untouched, and the resulting array is returned as is to the base
      ' class.
      result = WC.DataLists.TopLevel.BusinessProcessOutputLetterTemplateList2.GetRows(provider, fd)
      Return result
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Business Process Output Letter Template List 2"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays a list of letter templates associated with a business process output."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
  End Class
  
End Namespace
