' Defines two workflow activities that each turn a catalog data form instance search into an array
' of row ID strings. When the activity runs, GetSearchListRows builds a new filter data object and
' has AssignValuesToFilterData copy every bound input argument into it. It then passes the
' provider and the filled filter to the matching web API client's GetIDs and returns that array
' unchanged. The two classes share no state, and each call starts from a fresh filter object.
#Region "Imports"

Imports System.Activities
Imports System.ComponentModel.Design
Imports System.Linq

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists

#End Region
Namespace SearchLists.DataFormInstance

    ''' <summary>
    ''' Toolbox entry and designer for the attribute-extensible data form instance search;
    ''' GetSearchListRows is its only behaviour beyond three fixed strings and its input arguments.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "DataFormInstanceAttributeExtensibleSearch (Load)"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class DataFormInstanceAttributeExtensibleSearchLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        ''' <summary>
        ''' These three read-only overrides return constants, so every instance of the class reports
        ''' the same name, description and context record type text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data Form Instance Attribute Extensible Search"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of data form instances that can be extended with attribute category fields."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Each input argument is optional; one left unbound has no Expression and is skipped when
        ''' the filter data is built, rather than being written as Nothing.
        ''' </summary>
        Public Property NAME As System.Activities.InArgument(Of String)
        Public Property ATTRIBUTERECORDTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property MODE As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceAttributeExtensibleSearchFilterData.MODEVALUES)
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            ' A new filter object on every call keeps values from one execution from carrying over
            ' into the next.
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceAttributeExtensibleSearchFilterData
            ' This must run before GetIDs, because GetIDs reads only what has been copied into fd.
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            ' The IDs come straight from the client search call; this method neither filters nor
            ' reorders them.
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceAttributeExtensibleSearch.GetIDs(provider, fd)
            Return rows
        End Function

        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceAttributeExtensibleSearchFilterData)
            ' For example, with only NAME bound, fd.NAME gets its evaluated value and
            ' ATTRIBUTERECORDTYPEID and MODE stay as the new filter object holds them.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
            If (Me.ATTRIBUTERECORDTYPEID.Expression IsNot Nothing) Then
                fd.ATTRIBUTERECORDTYPEID = Me.ATTRIBUTERECORDTYPEID.Get(context)
            End If 
            If (Me.MODE.Expression IsNot Nothing) Then
                fd.MODE = Me.MODE.Get(context)
            End If 
        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Same flow as the class above, but for the general data form instance search, with five
    ''' filter inputs instead of three.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "DataFormInstanceSearch (Load)"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class DataFormInstanceSearchLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data Form Instance Search"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding data forms instances, including default instances from data forms that have not yet been loaded."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        Public Property NAME As System.Activities.InArgument(Of String)
        ''' <summary>
        ''' This record type filter is named RECORDTYPE here and ATTRIBUTERECORDTYPEID in the class
        ''' above, and the two MODE arguments use different MODEVALUES enums, so values can't be
        ''' moved between the classes unchanged.
        ''' </summary>
        Public Property RECORDTYPE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property MODE As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceSearchFilterData.MODEVALUES)
        ''' <summary>
        ''' A bound expression that evaluates to Nothing is copied as Nothing, unlike an unbound
        ''' argument, which leaves the field untouched.
        ''' </summary>
        Public Property ONLYLOADED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property EXCLUDEMODE As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceSearchFilterData.EXCLUDEMODEVALUES)
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceSearchFilterData
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceSearch.GetIDs(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' Five independent guards, one per argument; their order has no effect because each writes
        ''' a different field.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataFormInstance.DataFormInstanceSearchFilterData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
            If (Me.RECORDTYPE.Expression IsNot Nothing) Then
                fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
            End If 
            If (Me.MODE.Expression IsNot Nothing) Then
                fd.MODE = Me.MODE.Get(context)
            End If 
            If (Me.ONLYLOADED.Expression IsNot Nothing) Then
                fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
            End If 
            If (Me.EXCLUDEMODE.Expression IsNot Nothing) Then
                fd.EXCLUDEMODE = Me.EXCLUDEMODE.Get(context)
            End If 
        End Sub
        #End Region

    End Class


End Namespace
