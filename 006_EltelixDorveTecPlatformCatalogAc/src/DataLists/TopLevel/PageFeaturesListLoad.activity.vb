' Exposes the page features data list as a workflow activity with no filter argument, fetching it
' through the web service provider only.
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
  ''' Sealed load activity shown in the toolbox as "PageFeaturesList (Load)" and edited with
  ''' DataListLoadDesigner. It has no FilterData argument and no filter-assign activity.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "PageFeaturesList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class PageFeaturesListLoad
    Inherits DataListLoad(Of PageFeaturesListRow)
    
    ''' <summary>
    ''' Ignores activityContext and returns PageFeaturesList.GetRows(provider) as is, so every run
    ''' with the same provider makes the identical call.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As PageFeaturesListRow()
        
        Return PageFeaturesList.GetRows(provider)
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Page Features List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns a relational list of features referenced by the given page."
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
End Namespace
