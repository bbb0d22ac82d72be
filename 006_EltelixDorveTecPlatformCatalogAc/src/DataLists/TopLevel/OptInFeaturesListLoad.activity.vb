' Loads the opt-in features data list from a workflow, with a companion activity that fills its
' filter. OptInFeaturesListFilterAssignValues writes Version, Folder and ExcludeLoadedItems into
' an OptInFeaturesListFilterData. OptInFeaturesListLoad receives that object through FilterData
' and passes it, with the provider, to OptInFeaturesList.GetRows. The filter is read only when the
' load executes, so its values have to be in place before then.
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
  ''' Sealed load activity for the Opt-in Features List spec. It appears in the toolbox with the
  ''' data-list image and is edited with DataListLoadDesigner.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "OptInFeaturesList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class OptInFeaturesListLoad
    Inherits DataListLoad(Of OptInFeaturesListRow)
    
    Public Property FilterData() As InArgument(Of OptInFeaturesListFilterData)
    
    ''' <summary>
    ''' Evaluates FilterData in the current context and forwards it unchanged, with the provider, to
    ''' OptInFeaturesList.GetRows, returning that array as is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As OptInFeaturesListRow()
        Dim filterDataValue As OptInFeaturesListFilterData = Me.FilterData.Get(activityContext)
        
        Return OptInFeaturesList.GetRows(provider, filterDataValue)
        
        End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Opt-in Features List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns a list of opt-in features as defined by the feature manifests. The list can be filtered by version and folder."
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OptInFeaturesList (Filter Assign Values)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class OptInFeaturesListFilterAssignValues
    Inherits DataListFilterAssignValues(Of OptInFeaturesListFilterData)
    
    Public Property Version() As InArgument(Of String)
    
    Public Property Folder() As InArgument(Of String)
    
    Public Property ExcludeLoadedItems() As InArgument(Of Nullable(Of Boolean))
    
    ''' <summary>
    ''' Each argument is copied only when it has a bound expression. An unbound Version leaves
    ''' fd.Version holding whatever it had, while binding Folder to an expression that yields
    ''' Nothing sets fd.Folder to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As OptInFeaturesListFilterData)
      
      If Me.Version.Expression IsNot Nothing Then
        fd.Version = Me.Version.Get(context)
      End If
      
      If Me.Folder.Expression IsNot Nothing Then
        fd.Folder = Me.Folder.Get(context)
      End If
      
      If Me.ExcludeLoadedItems.Expression IsNot Nothing Then
        fd.ExcludeLoadedItems = Me.ExcludeLoadedItems.Get(context)
      End If
      
    End Sub
  End Class
  
End Namespace
