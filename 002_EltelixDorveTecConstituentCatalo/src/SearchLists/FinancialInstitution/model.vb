' Four workflow activities, one per namespace, each run a constituent catalog search list through
' the web API and return the IDs it finds. Every class takes the same path: its GetSearchListRows
' override creates a new filter data object and has AssignValuesToFilterData copy in the value of
' each search-criteria InArgument that has an expression bound. It then passes the provider and
' that filter to the matching WebApiClient search's GetIDs and returns the array as is. The
' classes share no state, and each call starts from a fresh filter object, so filter values from
' one run do not carry into the next.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace SearchLists.FinancialInstitution
''' <summary>
''' The Designer attribute ties this activity to SearchListLoadDesigner, and the toolbox attribute
''' names an icon resource and the label "FinancialInstitutionSearch (Load)" under which the
''' activity is listed.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "FinancialInstitutionSearch (Load)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
Public NotInheritable Class FinancialInstitutionSearchLoad
    Inherits SearchListLoad

    ''' <summary>
    ''' Name and description are fixed strings supplied as overrides of SearchListLoad members; they
    ''' do not depend on any argument value.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Financial Institution Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This search is used for finding constituent financial institutions."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Each InArgument below is one search criterion whose name matches a field on
    ''' FinancialInstitutionSearchFilterData; an argument left unbound in the workflow leaves that
    ''' field untouched.
    ''' </summary>
    Public Property FINANCIALINSTITUTION() As InArgument(Of String)

    Public Property BRANCHNAME() As InArgument(Of String)

    Public Property ROUTINGNUMBER() As InArgument(Of String)

    Public Property CITY() As InArgument(Of String)

    ''' <summary>
    ''' STATE is typed as a nullable Guid, not a string, so a workflow must bind a Guid value here;
    ''' it is copied as is into fd.STATE.
    ''' </summary>
    Public Property STATE() As InArgument(Of Nullable(Of System.Guid))

    Public Property POSTCODE() As InArgument(Of String)

    ''' <summary>
    ''' Nullable so a bound expression may yield Nothing; that Nothing is then written to
    ''' fd.EXACTMATCHONLY, because only an unbound argument is skipped.
    ''' </summary>
    Public Property EXACTMATCHONLY() As InArgument(Of Nullable(Of Boolean))

    Public Property SORTCODE() As InArgument(Of String)

    ''' <summary>
    ''' The filter must be filled before GetIDs reads it, so AssignValuesToFilterData runs first.
    ''' The provider given by the base is passed through untouched, and whatever GetIDs returns,
    ''' whether an empty array or Nothing, goes back unchanged.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
        Dim fd As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.FinancialInstitution.FinancialInstitutionSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        Dim ids() As String = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.FinancialInstitution.FinancialInstitutionSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' The test is on Expression, not on the value. With only CITY bound to "Boston", fd.CITY
    ''' becomes "Boston" and the other seven fields keep whatever the new filter object started
    ''' with. A CITY expression that evaluates to Nothing still writes Nothing.
    ''' </summary>
    Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.FinancialInstitution.FinancialInstitutionSearchFilterData)
        ' Get(context) evaluates the bound expression in the current activity context, and it is
        ' reached only for bound arguments.
        If FINANCIALINSTITUTION.Expression IsNot Nothing Then
            fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
        End If
        If BRANCHNAME.Expression IsNot Nothing Then
            fd.BRANCHNAME = BRANCHNAME.Get(context)
        End If
        If ROUTINGNUMBER.Expression IsNot Nothing Then
            fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
        End If
        If CITY.Expression IsNot Nothing Then
            fd.CITY = CITY.Get(context)
        End If
        If STATE.Expression IsNot Nothing Then
            fd.STATE = STATE.Get(context)
        End If
        If POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = POSTCODE.Get(context)
        End If
        If EXACTMATCHONLY.Expression IsNot Nothing Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
        If SORTCODE.Expression IsNot Nothing Then
            fd.SORTCODE = SORTCODE.Get(context)
        End If
    End Sub
End Class
End Namespace
Namespace SearchLists.Interaction
''' <summary>
''' Same loader pattern as the financial institution search, here aimed at
''' InteractionByLookupIDSearch with four criteria.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner)), global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "InteractionByLookupIDSearch (Load)")> _
Public NotInheritable Class InteractionByLookupIDSearchLoad
Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction By Lookup ID Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This provides the ability to search for interactions."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' CONSTITUENTID carries a Guid value, while LOOKUPID and OBJECTIVE carry free text.
    ''' </summary>
    Public Property CONSTITUENTID() As InArgument(Of Nullable(Of System.Guid))

    Public Property LOOKUPID() As InArgument(Of String)

    Public Property OBJECTIVE() As InArgument(Of String)

    Public Property EXACTMATCHONLY() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Fills a fresh InteractionByLookupIDSearchFilterData, calls
    ''' InteractionByLookupIDSearch.GetIDs with it and returns the IDs unchanged.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
        Dim fd As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Interaction.InteractionByLookupIDSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        Dim ids() As String = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Interaction.InteractionByLookupIDSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' Binding only LOOKUPID and EXACTMATCHONLY, for example, sets those two fields and leaves
    ''' CONSTITUENTID and OBJECTIVE as the new filter object had them.
    ''' </summary>
    Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Interaction.InteractionByLookupIDSearchFilterData)
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
        If LOOKUPID.Expression IsNot Nothing Then
            fd.LOOKUPID = LOOKUPID.Get(context)
        End If
        If OBJECTIVE.Expression IsNot Nothing Then
            fd.OBJECTIVE = OBJECTIVE.Get(context)
        End If
        If EXACTMATCHONLY.Expression IsNot Nothing Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
    End Sub
End Class
End Namespace
Namespace SearchLists.PostCode
''' <summary>
''' Post code search loader with the same shape, aimed at PostCodeSearch.
''' </summary>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner)), global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "PostCodeSearch (Load)")> _
Public NotInheritable Class PostCodeSearchLoad
Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Post Code Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This provides the ability to search for a post code."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property


    Public Property CITY() As InArgument(Of String)

    ''' <summary>
    ''' Named STATEID here, unlike STATE in the financial institution loader; it must keep matching
    ''' fd.STATEID in AssignValuesToFilterData below.
    ''' </summary>
    Public Property STATEID() As InArgument(Of Nullable(Of System.Guid))

    Public Property POSTCODE() As InArgument(Of String)

    Public Property EXACTMATCHONLY() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Fills a PostCodeSearchFilterData from the bound arguments before PostCodeSearch.GetIDs reads
    ''' it, then returns the IDs as they came back.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
        Dim fd As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.PostCode.PostCodeSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        Dim ids() As String = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.PostCode.PostCodeSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' If none of the four arguments is bound, GetIDs receives a filter object with no field set
    ''' here.
    ''' </summary>
    Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.PostCode.PostCodeSearchFilterData)
        If CITY.Expression IsNot Nothing Then
            fd.CITY = CITY.Get(context)
        End If
        If STATEID.Expression IsNot Nothing Then
            fd.STATEID = STATEID.Get(context)
        End If
        If POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = POSTCODE.Get(context)
        End If
        If EXACTMATCHONLY.Expression IsNot Nothing Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
    End Sub
End Class
End Namespace

Namespace SearchLists.ZipCityState
''' <summary>
''' The three attributes are combined on one line but give the same designer and toolbox entry
''' pattern as the other loaders, with the label "ZIPCodeSearch (Load)".
''' </summary>
<global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ZIPCodeSearch (Load)"), global.System.ComponentModel.Designer(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner)), CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ZIPCodeSearchLoad
Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "ZIP Code Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This provides the ability to search for a ZIP Code, city, and state combination."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Same four criteria as the post code loader, with POSTCODE listed first; each maps to the
    ''' same-named field on ZIPCodeSearchFilterData.
    ''' </summary>
    Public Property POSTCODE() As InArgument(Of String)

    Public Property CITY() As InArgument(Of String)

    Public Property STATEID() As InArgument(Of Nullable(Of System.Guid))

    Public Property EXACTMATCHONLY() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Fills a ZIPCodeSearchFilterData, calls ZIPCodeSearch.GetIDs and returns its array unchanged.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
        Dim fd As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.ZipCityState.ZIPCodeSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        Dim ids() As String = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.ZipCityState.ZIPCodeSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' Each field is written only when its argument is bound, so binding just POSTCODE sends a
    ''' filter with only that field set here.
    ''' </summary>
    Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.ZipCityState.ZIPCodeSearchFilterData)
        If POSTCODE.Expression IsNot Nothing Then
            fd.POSTCODE = POSTCODE.Get(context)
        End If
        If CITY.Expression IsNot Nothing Then
            fd.CITY = CITY.Get(context)
        End If
        If STATEID.Expression IsNot Nothing Then
            fd.STATEID = STATEID.Get(context)
        End If
        If EXACTMATCHONLY.Expression IsNot Nothing Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
    End Sub
End Class
End Namespace
