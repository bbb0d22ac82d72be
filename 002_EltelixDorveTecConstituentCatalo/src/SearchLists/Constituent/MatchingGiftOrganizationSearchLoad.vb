' Wraps the Matching Gift Organization Search as a workflow activity that returns the IDs the
' search finds. Each filter is a workflow input argument. At run time GetSearchListRows builds a
' new filter data object. AssignValuesToFilterData copies into it only the arguments the workflow
' bound to an expression. The filled object then goes, with the provider, to the web API client's
' GetIDs call, and the resulting string array is returned unchanged. The class holds nothing but
' these argument properties, so each run starts from a fresh filter object.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace SearchLists.Constituent
    ''' <summary>
    ''' Designer ties this activity to SearchListLoadDesigner for editing. ActivityToolboxInfo names
    ''' the embedded image resource and the label the toolbox shows for it.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "MatchingGiftOrganizationSearch (Load)"), Designer(GetType(SearchListLoadDesigner))>
    Public NotInheritable Class MatchingGiftOrganizationSearchLoad
        Inherits SearchListLoad

        ''' <summary>
        ''' Name, description and context record type are fixed strings returned through the base
        ''' class's overridable properties, and none of them depends on an argument value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Matching Gift Organization Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This search is used for finding organizations which match gifts."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#Region "Filter Properties"

        ''' <summary>
        ''' Each filter is an InArgument so a workflow can bind it to a variable or expression.
        ''' Value types are wrapped in Nullable so a bound expression may also yield Nothing and
        ''' pass that on to the filter data.
        ''' </summary>
        Public Property CONSTITUENTTYPE As InArgument(Of Nullable(Of Integer))

        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property LOOKUPID As InArgument(Of String)

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYPRIMARYADDRESS As InArgument(Of Nullable(Of Boolean))

        Public Property EXACTMATCHONLY As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYPROSPECTS As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYFUNDRAISERS As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYSTAFF As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYBOARDMEMBERS As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYVOLUNTEERS As InArgument(Of Nullable(Of Boolean))

        Public Property ONLYMATCHINGGIFTORGANIZATIONS As InArgument(Of Nullable(Of Boolean))

        Public Property SSN As InArgument(Of String)

        Public Property CHECKNICKNAME As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKALIASES As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKMERGEDCONSTITUENTS As InArgument(Of Nullable(Of Boolean))

        Public Property MINIMUMDATE As InArgument(Of Nullable(Of Date))

        Public Property INCLUDEINDIVIDUALS As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEORGANIZATIONS As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEGROUPS As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKALTERNATELOOKUPIDS As InArgument(Of Nullable(Of Boolean))

        Public Property FUZZYSEARCHONNAME As InArgument(Of Nullable(Of Boolean))

#End Region

        ''' <summary>
        ''' Creates one filter data object per call, fills it from the bound arguments and hands
        ''' back the ID strings from GetIDs as they come. The provider is passed straight through,
        ''' so the caller decides which service answers.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
            Dim fd As WebApiClient.SearchLists.Constituent.MatchingGiftOrganizationSearchFilterData = New WebApiClient.SearchLists.Constituent.MatchingGiftOrganizationSearchFilterData
            ' Filling has to happen before GetIDs, or the search would run with only the filter
            ' object's initial values.
            AssignValuesToFilterData(activityContext, fd)
            Return WebApiClient.SearchLists.Constituent.MatchingGiftOrganizationSearch.GetIDs(provider, fd)
        End Function

        ''' <summary>
        ''' Copies an argument only when its Expression is set, meaning the workflow bound it. An
        ''' unbound argument leaves the matching filter field at whatever the new object starts
        ''' with. For example, with only KEYNAME and INCLUDEINACTIVE bound, those two fields are
        ''' assigned and the other 27 stay untouched. A bound expression that evaluates to Nothing
        ''' still assigns Nothing.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.SearchLists.Constituent.MatchingGiftOrganizationSearchFilterData)
            ' Get evaluates the argument in the given activity context, so each line reads the
            ' value current for this run of the activity.
            If CONSTITUENTTYPE.Expression IsNot Nothing Then fd.CONSTITUENTTYPE = CONSTITUENTTYPE.Get(context)
            If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
            If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
            If LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = LOOKUPID.Get(context)
            If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
            If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
            If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
            If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
            If INCLUDEINACTIVE.Expression IsNot Nothing Then fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
            If INCLUDEDECEASED.Expression IsNot Nothing Then fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
            If ONLYPRIMARYADDRESS.Expression IsNot Nothing Then fd.ONLYPRIMARYADDRESS = ONLYPRIMARYADDRESS.Get(context)
            If EXACTMATCHONLY.Expression IsNot Nothing Then fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
            If ONLYPROSPECTS.Expression IsNot Nothing Then fd.ONLYPROSPECTS = ONLYPROSPECTS.Get(context)
            If ONLYFUNDRAISERS.Expression IsNot Nothing Then fd.ONLYFUNDRAISERS = ONLYFUNDRAISERS.Get(context)
            If ONLYSTAFF.Expression IsNot Nothing Then fd.ONLYSTAFF = ONLYSTAFF.Get(context)
            If ONLYBOARDMEMBERS.Expression IsNot Nothing Then fd.ONLYBOARDMEMBERS = ONLYBOARDMEMBERS.Get(context)
            If ONLYVOLUNTEERS.Expression IsNot Nothing Then fd.ONLYVOLUNTEERS = ONLYVOLUNTEERS.Get(context)
            If ONLYMATCHINGGIFTORGANIZATIONS.Expression IsNot Nothing Then fd.ONLYMATCHINGGIFTORGANIZATIONS = ONLYMATCHINGGIFTORGANIZATIONS.Get(context)
            If SSN.Expression IsNot Nothing Then fd.SSN = SSN.Get(context)
            If CHECKNICKNAME.Expression IsNot Nothing Then fd.CHECKNICKNAME = CHECKNICKNAME.Get(context)
            If CHECKALIASES.Expression IsNot Nothing Then fd.CHECKALIASES = CHECKALIASES.Get(context)
            If CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing Then fd.CHECKMERGEDCONSTITUENTS = CHECKMERGEDCONSTITUENTS.Get(context)
            If MINIMUMDATE.Expression IsNot Nothing Then fd.MINIMUMDATE = MINIMUMDATE.Get(context)
            If INCLUDEINDIVIDUALS.Expression IsNot Nothing Then fd.INCLUDEINDIVIDUALS = INCLUDEINDIVIDUALS.Get(context)
            If INCLUDEORGANIZATIONS.Expression IsNot Nothing Then fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
            If INCLUDEGROUPS.Expression IsNot Nothing Then fd.INCLUDEGROUPS = INCLUDEGROUPS.Get(context)
            If CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
            If FUZZYSEARCHONNAME.Expression IsNot Nothing Then fd.FUZZYSEARCHONNAME = FUZZYSEARCHONNAME.Get(context)
        End Sub
    End Class
End Namespace
