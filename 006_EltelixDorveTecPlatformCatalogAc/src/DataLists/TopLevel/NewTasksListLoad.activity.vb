' Loads the new-tasks data list from a workflow, with a companion activity that fills its filter.
' NewTasksListFilterAssignValues writes bound values into a NewTasksListFilterData.
' NewTasksListLoad takes that object through its FilterData argument and passes it, with the web
' service provider, to NewTasksList.GetRows. GetDataListRows reads FilterData only when the load
' executes, so the filter values must be assigned before then.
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
  ''' Sealed load activity for the New Tasks List spec. Its attributes give the toolbox image and
  ''' label and attach DataListLoadDesigner.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewTasksList (Load)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(DataListLoadDesigner))> _
  Public NotInheritable Class NewTasksListLoad
    Inherits DataListLoad(Of NewTasksListRow)
    
    Public Property FilterData() As InArgument(Of NewTasksListFilterData)
    
    ''' <summary>
    ''' Reads the filter object from the activity context and hands it unchanged to
    ''' NewTasksList.GetRows, returning that array as it comes back.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As NewTasksListRow()
        Dim filterDataValue As NewTasksListFilterData = Me.FilterData.Get(activityContext)
        
        Return NewTasksList.GetRows(provider, filterDataValue)
        
        End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "New Tasks List"
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Displays newly added tasks in the application catalog."
      End Get  
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get  
    End Property
  End Class
  
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NewTasksList (Filter Assign Values)")> _
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class NewTasksListFilterAssignValues
    Inherits DataListFilterAssignValues(Of NewTasksListFilterData)
    
    Public Property SHOWCODE() As InArgument(Of NewTasksListFilterData.SHOWCODEVALUES)
    
    Public Property INCLUDEALLPRODUCTS() As InArgument(Of Nullable(Of Boolean))
    
    Public Property DATAWINDOWOPEN() As InArgument(Of Nullable(Of Date))
    
    Public Property DATAWINDOWCLOSE() As InArgument(Of Nullable(Of Date))
    
    ''' <summary>
    ''' Copies only the arguments that have a bound expression; an unbound one leaves the matching
    ''' field of fd as it was. For example, if only DATAWINDOWOPEN is bound to a date,
    ''' fd.DATAWINDOWOPEN gets that date and SHOWCODE, INCLUDEALLPRODUCTS and DATAWINDOWCLOSE keep
    ''' their earlier values. A bound nullable argument that evaluates to Nothing clears its field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As NewTasksListFilterData)
      
      If Me.SHOWCODE.Expression IsNot Nothing Then
        fd.SHOWCODE = Me.SHOWCODE.Get(context)
      End If
      
      If Me.INCLUDEALLPRODUCTS.Expression IsNot Nothing Then
        fd.INCLUDEALLPRODUCTS = Me.INCLUDEALLPRODUCTS.Get(context)
      End If
      
      If Me.DATAWINDOWOPEN.Expression IsNot Nothing Then
        fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
      End If
      
      If Me.DATAWINDOWCLOSE.Expression IsNot Nothing Then
        fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
      End If
      
    End Sub
  End Class
  
End Namespace
