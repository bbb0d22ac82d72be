' A workflow activity that searches for dashboards and returns their IDs as strings.
' SearchListLoad calls GetSearchListRows with a provider and the activity context. That method
' builds a new DashboardSearchFilterData, copies in the bound filter arguments, and passes
' provider and filter to DashboardSearch.GetIDs. No state is kept between runs.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Dashboard
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.Dashboard
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "DashboardSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DashboardSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Dashboard Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding dashboards."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        
#Region " Filter Definitions "
        
        Public Property NAME() As InArgument(Of String)
        
        Public Property RECORDTYPE() As InArgument(Of String)
        
        ''' <summary>
        ''' As a nullable Boolean, a bound expression that yields Nothing copies Nothing into
        ''' fd.ONLYLOADED. An unbound one leaves the field untouched.
        ''' </summary>
        Public Property ONLYLOADED() As InArgument(Of System.Nullable(Of Boolean))
#End Region
        
        ''' <summary>
        ''' The filter must be filled before GetIDs runs, because fd is the only carrier of the
        ''' argument values into the search.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New DashboardSearchFilterData()
            
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = DashboardSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As DashboardSearchFilterData)
            ' Each field is set only when its argument has an expression. For example, binding
            ' NAME and ONLYLOADED to True sets those two fields and leaves RECORDTYPE as the new
            ' object holds it.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.RECORDTYPE.Expression IsNot Nothing) Then
                fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
            End If
            If (Me.ONLYLOADED.Expression IsNot Nothing) Then
                fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
            End If
        End Sub
        
    End Class
    
End Namespace
