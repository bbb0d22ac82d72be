' Three workflow activities, each of which loads the rows of one catalog list about a data list
' record. Each activity has a ContextRecordId input. Its GetDataListRows override reads that input
' from the running activity's context and passes it, with the service provider, to the static
' GetRows of the matching list type. The resulting row array goes back to the DataListLoad base.
' The three read-only Catalog properties on each class describe the list to tools. The classes
' hold no state beyond their argument bindings and do not call each other.
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Expressions
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Page


Namespace DataLists.DataList
  
    ''' <summary>
    ''' The toolbox attribute supplies the shared data-list icon resource and the label shown to
    ''' workflow authors. The Designer attribute ties the activity to DataListLoadDesigner. Closing
    ''' the generic base over the filters row type fixes the element type that GetDataListRows must
    ''' return.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DataListFiltersList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class DataListFiltersListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListFiltersListRow)
    
        ''' <summary>
        ''' This is the id of the data list record whose filters are wanted. It is resolved at
        ''' execution time, so it can be bound to any workflow expression that yields a String.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' The base class calls this override to obtain the rows. The argument is read through the
        ''' supplied context because an InArgument value exists per execution. The lookup itself is
        ''' done by DataListFiltersList.GetRows, and its array is returned as is.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListFiltersListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Return DataListFiltersList.GetRows(provider, recordId)
        End Function

        ''' <summary>
        ''' This name, the description and the context record type below are fixed strings that the
        ''' base class exposes as catalog metadata. The record type says which kind of record
        ''' ContextRecordId identifies.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Data List Filters List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the filters defined for the given data list."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Data List"
            End Get
        End Property
    
    End Class
  
    ''' <summary>
    ''' This class has the same shape as the filters activity. It differs in the row type it closes
    ''' over, the list type it calls and its metadata strings.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DataListOutputList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class DataListOutputListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListOutputListRow)
    
        Public Property ContextRecordId As InArgument(Of String)

    
        ''' <summary>
        ''' The override reads the data list id and returns whatever array
        ''' DataListOutputList.GetRows yields for it.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListOutputListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Return DataListOutputList.GetRows(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Data List Output List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the output columns for the given data list."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Data List"
            End Get
        End Property
    
    End Class
  
    ''' <summary>
    ''' This is the third loader keyed by a data list id. Its row type lives in the DataList client
    ''' namespace, like the other two.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DataListPageReferencesList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class DataListPageReferencesListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListPageReferencesListRow)
    
        Public Property ContextRecordId As InArgument(Of String)

    
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.DataList.DataListPageReferencesListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            ' The page references lookup is delegated in the same way as in the two activities
            ' above, with no filter object.
            Return DataListPageReferencesList.GetRows(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Data List Page References List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays information about the shell pages that use the given data list."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Data List"
            End Get
        End Property
    
    End Class
  
End Namespace
