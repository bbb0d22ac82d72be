' A workflow activity that looks up business processes and returns their IDs as strings. The base
' SearchListLoad calls GetSearchListRows with a web service provider and the activity context.
' That method builds a new filter object, fills it from the bound filter arguments, and hands both
' to BusinessProcessSearch.GetIDs. Nothing is kept between runs.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.BusinessProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.BusinessProcess
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BusinessProcessSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Business Process Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding business processes."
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
        ''' Because this is a nullable Boolean, a bound expression may yield Nothing, and that
        ''' Nothing is copied into the filter unchanged.
        ''' </summary>
        Public Property ONLYLOADED() As InArgument(Of System.Nullable(Of Boolean))
#End Region
        
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New BusinessProcessSearchFilterData()
            
            ' This must run before GetIDs, because the filter object is the only path by which
            ' argument values reach the search.
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = BusinessProcessSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BusinessProcessSearchFilterData)
            ' Each field is set only when its argument has an expression. For example, binding
            ' only RECORDTYPE leaves NAME and ONLYLOADED as the new filter object holds them.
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
