' A workflow activity that searches for calendars and returns their IDs as strings. SearchListLoad
' calls GetSearchListRows with a provider and the activity context. That method fills a new
' CalendarCatalogSearchFilterData from whichever filter arguments are bound, then passes it with
' the provider to CalendarCatalogSearch.GetIDs. No state survives between runs.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.CalendarCatalog
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.CalendarCatalog
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "CalendarCatalogSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CalendarCatalogSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Calendar Catalog Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search for a Calendar."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        
#Region " Filter Definitions "
        
        Public Property NAME() As InArgument(Of String)
        
        Public Property DESCRIPTION() As InArgument(Of String)
        
        ''' <summary>
        ''' This nullable Guid filter copies a Nothing result as Nothing; only a missing expression
        ''' keeps it out of the filter object.
        ''' </summary>
        Public Property CONTEXTRECORDTYPEID() As InArgument(Of System.Nullable(Of Guid))
#End Region
        
        ''' <summary>
        ''' Filling the filter must come before the GetIDs call, since fd is the only carrier of the
        ''' argument values into the search.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New CalendarCatalogSearchFilterData()
            
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = CalendarCatalogSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As CalendarCatalogSearchFilterData)
            ' Reading Expression first skips unbound arguments. For example, binding only
            ' DESCRIPTION to "Holidays" sets fd.DESCRIPTION and leaves NAME and
            ' CONTEXTRECORDTYPEID as the new object holds them.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If (Me.CONTEXTRECORDTYPEID.Expression IsNot Nothing) Then
                fd.CONTEXTRECORDTYPEID = Me.CONTEXTRECORDTYPEID.Get(context)
            End If
        End Sub
        
    End Class
    
End Namespace
