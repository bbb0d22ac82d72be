' A workflow activity that runs the constituent application user search and returns matching
' constituent IDs as strings. SearchListLoad calls GetSearchListRows with a provider and the
' activity context. That method fills a new filter object from whichever of the four name and
' lookup arguments are bound, then calls ConstituentApplicationUserSearch.GetIDs with provider and
' filter. Each run builds its own filter, so values never carry over.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Constituent
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.Constituent
	
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentApplicationUserSearch (Load)")> _
    <Designer(GetType(SearchListLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentApplicationUserSearchLoad
        Inherits SearchListLoad
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Application User Search"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This search returns constituents to be linked to application users."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        
#Region " Filter Definitions "
        
        ''' <summary>
        ''' These are four independent string filters. Any subset may be bound, and only the bound
        ''' ones are copied into the filter object.
        ''' </summary>
        Public Property KEYNAME() As InArgument(Of String)
        
        Public Property FIRSTNAME() As InArgument(Of String)
        
        Public Property FULLNAME() As InArgument(Of String)
        
        Public Property LOOKUPID() As InArgument(Of String)
#End Region
        
        ''' <summary>
        ''' The array comes straight from GetIDs, so its order and contents are whatever the search
        ''' call returns.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New ConstituentApplicationUserSearchFilterData()
            
            AssignValuesToFilterData(activityContext, fd)
            Dim rows As String() = ConstituentApplicationUserSearch.GetIDs(provider, fd)
            Return rows
        End Function
        
        Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentApplicationUserSearchFilterData)
            ' Unbound arguments are skipped rather than copied. For example, binding KEYNAME to
            ' "Smith" and LOOKUPID to "8-1001" sets those two fields and leaves FIRSTNAME and
            ' FULLNAME as the new filter object holds them.
            If (Me.KEYNAME.Expression IsNot Nothing) Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            If (Me.FIRSTNAME.Expression IsNot Nothing) Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If (Me.FULLNAME.Expression IsNot Nothing) Then
                fd.FULLNAME = Me.FULLNAME.Get(context)
            End If
            If (Me.LOOKUPID.Expression IsNot Nothing) Then
                fd.LOOKUPID = Me.LOOKUPID.Get(context)
            End If
        End Sub
        
    End Class
    
End Namespace
