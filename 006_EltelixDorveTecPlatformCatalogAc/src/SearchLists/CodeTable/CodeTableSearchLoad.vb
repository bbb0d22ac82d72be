' A workflow activity that searches for code tables and returns their IDs as strings.
' SearchListLoad calls GetSearchListRows with a provider and the activity context. That method
' copies the bound NAME and DBTABLENAME arguments into a fresh filter object, then calls
' CodeTableSearch.GetIDs with provider and filter. Nothing is kept between runs.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.CodeTable
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.CodeTable
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "CodeTableSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CodeTableSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Code Table Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search for a code table."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        
#Region " Filter Definitions "
        
        Public Property NAME() As InArgument(Of String)
        
        Public Property DBTABLENAME() As InArgument(Of String)
#End Region
        
        ''' <summary>
        ''' The result of GetIDs is returned as is. The filter has to be filled first, because fd is
        ''' how the argument values reach the search.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New CodeTableSearchFilterData()
            
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = CodeTableSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As CodeTableSearchFilterData)
            ' Each argument is evaluated against the running context only if it has an expression.
            ' For example, binding only DBTABLENAME sets fd.DBTABLENAME and leaves fd.NAME
            ' untouched.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.DBTABLENAME.Expression IsNot Nothing) Then
                fd.DBTABLENAME = Me.DBTABLENAME.Get(context)
            End If
        End Sub
        
    End Class
    
End Namespace
