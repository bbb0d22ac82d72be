' A workflow activity that searches for business process parameter sets and returns their IDs as
' strings. SearchListLoad calls GetSearchListRows with a provider and the activity context. The
' method copies each bound filter argument into a new filter object, then passes provider and
' filter to BusinessProcessParameterSetSearch.GetIDs. Each run starts from a fresh filter, so no
' values carry over between executions.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.BusinessProcessParameterSet
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.BusinessProcessParameterSet
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BusinessProcessParameterSetSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessParameterSetSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Business Process Parameter Set Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Searches for a specified business process parameter set"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        
#Region " Filter Definitions "
        
        Public Property NAME() As InArgument(Of String)
        
        Public Property BUSINESSPROCESSCATALOGID() As InArgument(Of String)
        
        ''' <summary>
        ''' With a nullable Guid, an expression that evaluates to Nothing copies Nothing into
        ''' fd.SITEID. Only an unbound argument is skipped.
        ''' </summary>
        Public Property SITEID() As InArgument(Of System.Nullable(Of Guid))
#End Region
        
        ''' <summary>
        ''' The array from GetIDs is returned unchanged, so its order and contents come entirely
        ''' from the search call.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New BusinessProcessParameterSetSearchFilterData()
            
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = BusinessProcessParameterSetSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        ''' <summary>
        ''' Evaluates each bound argument against the given context, so it can only run while the
        ''' activity is executing. Unbound arguments leave their fields untouched. For example,
        ''' binding NAME and SITEID but not BUSINESSPROCESSCATALOGID sets two of the three fields.
        ''' </summary>
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BusinessProcessParameterSetSearchFilterData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.BUSINESSPROCESSCATALOGID.Expression IsNot Nothing) Then
                fd.BUSINESSPROCESSCATALOGID = Me.BUSINESSPROCESSCATALOGID.Get(context)
            End If
            If (Me.SITEID.Expression IsNot Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If
        End Sub
        
    End Class
    
End Namespace
