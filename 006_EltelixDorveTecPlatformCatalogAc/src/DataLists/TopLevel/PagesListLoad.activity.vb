' Loads the pages data list from a workflow, with a companion activity that sets its single filter
' field. PagesListFilterAssignValues writes RECORDTYPEID into a PagesListFilterData. PagesListLoad
' takes that object through FilterData and passes it, with the provider, to PagesList.GetRows when
' it executes, so the filter must be set before then.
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
  ''' Sealed load activity for the Pages List spec, with the data-list toolbox image and
  ''' DataListLoadDesigner.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "PagesList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class PagesListLoad
    Inherits DataListLoad(Of PagesListRow)
    
    Public Property FilterData() As InArgument(Of PagesListFilterData)
    
    ''' <summary>
    ''' Reads FilterData from the activity context and forwards it, with the provider, to
    ''' PagesList.GetRows; the returned array is passed back as is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As PagesListRow()
        Dim filterDataValue As PagesListFilterData = Me.FilterData.Get(activityContext)
        
        Return PagesList.GetRows(provider, filterDataValue)
        
        End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Pages List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays the Pages defined in the system."
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PagesList (Filter Assign Values)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class PagesListFilterAssignValues
    Inherits DataListFilterAssignValues(Of PagesListFilterData)
    
    Public Property RECORDTYPEID() As InArgument(Of Nullable(Of Guid))
    
    ''' <summary>
    ''' RECORDTYPEID is copied only if it has a bound expression. If it is bound to an expression
    ''' that yields Nothing, fd.RECORDTYPEID is cleared; if it is unbound, the field is left
    ''' untouched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As PagesListFilterData)
      
      If Me.RECORDTYPEID.Expression IsNot Nothing Then
        fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
      End If
      
    End Sub
  End Class
  
End Namespace
