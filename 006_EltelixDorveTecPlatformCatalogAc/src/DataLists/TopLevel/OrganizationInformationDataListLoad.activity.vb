' Exposes the organization information data list as a workflow activity that takes no filter, so
' the list is fetched with the web service provider alone.
Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Diagnostics
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
  
  ''' <summary>
  ''' Sealed load activity with the data-list toolbox image and DataListLoadDesigner. Unlike the
  ''' filtered lists, it declares no FilterData argument and has no filter-assign companion.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "OrganizationInformationDataList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class OrganizationInformationDataListLoad
    Inherits DataListLoad(Of OrganizationInformationDataListRow)
    
    ''' <summary>
    ''' The activity context goes unused. The result is whatever
    ''' OrganizationInformationDataList.GetRows returns for the provider, passed back without
    ''' change.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As OrganizationInformationDataListRow()
        
        Return OrganizationInformationDataList.GetRows(provider)
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "OrganizationInformation Data List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "List organization information"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
End Namespace
