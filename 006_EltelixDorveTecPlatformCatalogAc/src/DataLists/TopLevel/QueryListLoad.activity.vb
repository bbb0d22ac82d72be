' Loads the query data list from a workflow and lets a companion activity fill its filter.
' QueryListFilterAssignValues writes up to seven values into the matching fields of a
' QueryListFilterData. QueryListLoad receives that object through FilterData and hands it, with
' the provider, to QueryList.GetRows. The filter is read only when the load executes, so the
' assignments have to run first.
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
  ''' Sealed load activity for the Query List spec, with the data-list toolbox image and
  ''' DataListLoadDesigner.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "QueryList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class QueryListLoad
    Inherits DataListLoad(Of QueryListRow)
    
    Public Property FilterData() As InArgument(Of QueryListFilterData)
    
    ''' <summary>
    ''' Evaluates FilterData in the activity context and passes it unchanged, with the provider, to
    ''' QueryList.GetRows, returning its rows as is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As QueryListRow()
        Dim filterDataValue As QueryListFilterData = Me.FilterData.Get(activityContext)
        
        Return QueryList.GetRows(provider, filterDataValue)
        
        End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Query List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Returns a list of all queries."
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "QueryList (Filter Assign Values)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class QueryListFilterAssignValues
    Inherits DataListFilterAssignValues(Of QueryListFilterData)
    
    Public Property NAME() As InArgument(Of String)
    
    Public Property RECORDTYPEID() As InArgument(Of Nullable(Of Guid))
    
    Public Property QUERYCATEGORYCODEID() As InArgument(Of Nullable(Of Guid))
    
    Public Property ONLYSHOWMYQUERIES() As InArgument(Of Nullable(Of Boolean))
    
    ''' <summary>
    ''' Unlike the other value-typed arguments here, this one is not Nullable, so a bound expression
    ''' can set fd.SITEFILTERMODE to an enum value but never clear it to Nothing.
    ''' </summary>
    Public Property SITEFILTERMODE() As InArgument(Of QueryListFilterData.SITEFILTERMODEVALUES)
    
    Public Property INCLUDEFOLDERS() As InArgument(Of Nullable(Of Boolean))
    
    Public Property ONLYSHOWMOBILIZED() As InArgument(Of Nullable(Of Boolean))
    
    ''' <summary>
    ''' Checks the seven arguments one at a time and copies only those with a bound expression; the
    ''' rest keep their current values in fd. For example, binding only NAME and ONLYSHOWMYQUERIES
    ''' changes just fd.NAME and fd.ONLYSHOWMYQUERIES. RECORDTYPEID, QUERYCATEGORYCODEID,
    ''' SITEFILTERMODE, INCLUDEFOLDERS and ONLYSHOWMOBILIZED are left as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As QueryListFilterData)
      
      If Me.NAME.Expression IsNot Nothing Then
        fd.NAME = Me.NAME.Get(context)
      End If
      
      If Me.RECORDTYPEID.Expression IsNot Nothing Then
        fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
      End If
      
      If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then
        fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
      End If
      
      If Me.ONLYSHOWMYQUERIES.Expression IsNot Nothing Then
        fd.ONLYSHOWMYQUERIES = Me.ONLYSHOWMYQUERIES.Get(context)
      End If
      
      If Me.SITEFILTERMODE.Expression IsNot Nothing Then
        fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
      End If
      
      If Me.INCLUDEFOLDERS.Expression IsNot Nothing Then
        fd.INCLUDEFOLDERS = Me.INCLUDEFOLDERS.Get(context)
      End If
      
      If Me.ONLYSHOWMOBILIZED.Expression IsNot Nothing Then
        fd.ONLYSHOWMOBILIZED = Me.ONLYSHOWMOBILIZED.Get(context)
      End If
      
    End Sub
  End Class
  
End Namespace
