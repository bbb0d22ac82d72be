' Runs an organization search as a workflow activity and returns the matching record IDs as a
' string array. GetSearchListRows, the override of the SearchListLoad base, creates a new
' OrganizationSearchFilterData. It has AssignValuesToFilterData copy into that object each
' designer argument that has an expression bound, then hands the filled object, with the caller's
' provider, to OrganizationSearch.GetIDs. Unbound arguments are skipped, so for them the filter
' object keeps whatever its constructor set. The three catalog properties return fixed strings and
' read no state.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace SearchLists.Constituent

    ''' <summary>
    ''' This search is used for finding organizations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
     Designer(GetType(SearchListLoadDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "OrganizationSearch (Load)")> _
    Public NotInheritable Class OrganizationSearchLoad
        Inherits SearchListLoad

        ''' <summary>
        ''' Constant name for this search; it is the same for every instance and does not depend on
        ''' any argument below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This search is used for finding organizations."
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string rather than Nothing, on every call.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

#Region " Runtime Filtering Designer Properties "


        ''' <summary>
        ''' Each argument in this region matches a field of OrganizationSearchFilterData by name and
        ''' is read only inside AssignValuesToFilterData. Value-type arguments are Nullable, so a
        ''' bound expression can yield Nothing and that Nothing is still passed through.
        ''' </summary>
        Public Property CONSTITUENTTYPE() As InArgument(Of System.Nullable(Of Integer))

        Public Property KEYNAME() As InArgument(Of String)

        Public Property FIRSTNAME() As InArgument(Of String)

        Public Property LOOKUPID() As InArgument(Of String)

        Public Property ADDRESSBLOCK() As InArgument(Of String)

        Public Property CITY() As InArgument(Of String)

        Public Property STATEID() As InArgument(Of System.Nullable(Of Guid))

        Public Property POSTCODE() As InArgument(Of String)

        Public Property COUNTRYID() As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Once bound, the Nullable(Of Boolean) flags from here on have three states: True, False
        ''' or Nothing. An unbound flag is a separate case that leaves the filter field untouched.
        ''' </summary>
        Public Property INCLUDEINACTIVE() As InArgument(Of System.Nullable(Of Boolean))

        Public Property INCLUDEDECEASED() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYPRIMARYADDRESS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property EXACTMATCHONLY() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYPROSPECTS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYFUNDRAISERS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYSTAFF() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYBOARDMEMBERS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYVOLUNTEERS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYMATCHINGGIFTORGANIZATIONS() As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Passed through as the raw string the bound expression returns; this class does no
        ''' trimming or formatting.
        ''' </summary>
        Public Property SSN() As InArgument(Of String)

        Public Property CHECKNICKNAME() As InArgument(Of System.Nullable(Of Boolean))

        Public Property CHECKALIASES() As InArgument(Of System.Nullable(Of Boolean))

        Public Property CHECKMERGEDCONSTITUENTS() As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Nullable date; the value is copied as given, with no range check and no stripping of the
        ''' time of day in this class.
        ''' </summary>
        Public Property MINIMUMDATE() As InArgument(Of System.Nullable(Of Date))

        Public Property INCLUDEINDIVIDUALS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property INCLUDEORGANIZATIONS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property INCLUDEGROUPS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property CHECKALTERNATELOOKUPIDS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property FUZZYSEARCHONNAME() As InArgument(Of System.Nullable(Of Boolean))

        Public Property PARENTORGNAME() As InArgument(Of String)

        Public Property PARENTLOOKUPID() As InArgument(Of String)

        ''' <summary>
        ''' Guid arguments such as this one, STATEID, COUNTRYID and PROSPECTMANAGERID carry IDs as
        ''' Nullable(Of Guid); a bound expression returning Nothing sends Nothing, not Guid.Empty.
        ''' </summary>
        Public Property INDUSTRYCODEID() As InArgument(Of System.Nullable(Of Guid))

        Public Property ONLYPARENTORGS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property ONLYPRIMARYORGS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property EMAILADDRESS() As InArgument(Of String)

        Public Property WEBADDRESS() As InArgument(Of String)

        Public Property INCLUDENONCONSTITUENTRECORDS() As InArgument(Of System.Nullable(Of Boolean))

        Public Property PHONENUMBER() As InArgument(Of String)

        Public Property PROSPECTMANAGERID() As InArgument(Of System.Nullable(Of Guid))

#End Region

        ''' <summary>
        ''' Builds the filter from the current activity context and delegates the search to the web
        ''' API client; this method passes the provider straight through and does not otherwise use
        ''' it.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()

            ' Each call creates a new filter object, so values bound in one execution cannot carry
            ' over into the next.
            Dim filterData As New WebApiClient.SearchLists.Constituent.OrganizationSearchFilterData()

            ' Must run before GetIDs, because the search call reads the filter; if it ran after,
            ' the search would see only constructor defaults.
            Me.AssignValuesToFilterData(activityContext, filterData)

            ' The array from GetIDs is returned unchanged; an empty or Nothing result is not
            ' checked or replaced here.
            Dim result As String() = WebApiClient.SearchLists.Constituent.OrganizationSearch.GetIDs(provider, filterData)

            Return result

        End Function

        ''' <summary>
        ''' Copies bound arguments into fd field by field. The test is on Expression, not on the
        ''' value: an argument with no expression is skipped, while one whose expression evaluates
        ''' to Nothing is still copied. Example: with KEYNAME bound to an expression giving "Acme",
        ''' INCLUDEINACTIVE bound to Nothing and FIRSTNAME unbound, the result is fd.KEYNAME =
        ''' "Acme", fd.INCLUDEINACTIVE = Nothing, and fd.FIRSTNAME left as it was.
        ''' </summary>
        Private Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.SearchLists.Constituent.OrganizationSearchFilterData)

            ' Each argument property must hold an InArgument instance, because Expression is read
            ' on it directly before any value is fetched.
            If Me.CONSTITUENTTYPE.Expression IsNot Nothing Then
                ' Get evaluates the bound expression against this context, so the value reflects
                ' the workflow state at the moment this activity executes.
                fd.CONSTITUENTTYPE = Me.CONSTITUENTTYPE.Get(context)
            End If
            If Me.KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            If Me.FIRSTNAME.Expression IsNot Nothing Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If Me.LOOKUPID.Expression IsNot Nothing Then
                fd.LOOKUPID = Me.LOOKUPID.Get(context)
            End If
            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            End If
            If Me.CITY.Expression IsNot Nothing Then
                fd.CITY = Me.CITY.Get(context)
            End If
            If Me.STATEID.Expression IsNot Nothing Then
                fd.STATEID = Me.STATEID.Get(context)
            End If
            If Me.POSTCODE.Expression IsNot Nothing Then
                fd.POSTCODE = Me.POSTCODE.Get(context)
            End If
            If Me.COUNTRYID.Expression IsNot Nothing Then
                fd.COUNTRYID = Me.COUNTRYID.Get(context)
            End If
            If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then
                fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
            End If
            If Me.INCLUDEDECEASED.Expression IsNot Nothing Then
                fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
            End If
            If Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing Then
                fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
            End If
            If Me.EXACTMATCHONLY.Expression IsNot Nothing Then
                fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
            End If
            If Me.ONLYPROSPECTS.Expression IsNot Nothing Then
                fd.ONLYPROSPECTS = Me.ONLYPROSPECTS.Get(context)
            End If
            If Me.ONLYFUNDRAISERS.Expression IsNot Nothing Then
                fd.ONLYFUNDRAISERS = Me.ONLYFUNDRAISERS.Get(context)
            End If
            If Me.ONLYSTAFF.Expression IsNot Nothing Then
                fd.ONLYSTAFF = Me.ONLYSTAFF.Get(context)
            End If
            If Me.ONLYBOARDMEMBERS.Expression IsNot Nothing Then
                fd.ONLYBOARDMEMBERS = Me.ONLYBOARDMEMBERS.Get(context)
            End If
            If Me.ONLYVOLUNTEERS.Expression IsNot Nothing Then
                fd.ONLYVOLUNTEERS = Me.ONLYVOLUNTEERS.Get(context)
            End If
            If Me.ONLYMATCHINGGIFTORGANIZATIONS.Expression IsNot Nothing Then
                fd.ONLYMATCHINGGIFTORGANIZATIONS = Me.ONLYMATCHINGGIFTORGANIZATIONS.Get(context)
            End If
            If Me.SSN.Expression IsNot Nothing Then
                fd.SSN = Me.SSN.Get(context)
            End If
            If Me.CHECKNICKNAME.Expression IsNot Nothing Then
                fd.CHECKNICKNAME = Me.CHECKNICKNAME.Get(context)
            End If
            If Me.CHECKALIASES.Expression IsNot Nothing Then
                fd.CHECKALIASES = Me.CHECKALIASES.Get(context)
            End If
            If Me.CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing Then
                fd.CHECKMERGEDCONSTITUENTS = Me.CHECKMERGEDCONSTITUENTS.Get(context)
            End If
            ' MINIMUMDATE follows the same pattern; a bound expression yielding Nothing replaces
            ' any date the filter object held by default.
            If Me.MINIMUMDATE.Expression IsNot Nothing Then
                fd.MINIMUMDATE = Me.MINIMUMDATE.Get(context)
            End If
            If Me.INCLUDEINDIVIDUALS.Expression IsNot Nothing Then
                fd.INCLUDEINDIVIDUALS = Me.INCLUDEINDIVIDUALS.Get(context)
            End If
            If Me.INCLUDEORGANIZATIONS.Expression IsNot Nothing Then
                fd.INCLUDEORGANIZATIONS = Me.INCLUDEORGANIZATIONS.Get(context)
            End If
            If Me.INCLUDEGROUPS.Expression IsNot Nothing Then
                fd.INCLUDEGROUPS = Me.INCLUDEGROUPS.Get(context)
            End If
            If Me.CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then
                fd.CHECKALTERNATELOOKUPIDS = Me.CHECKALTERNATELOOKUPIDS.Get(context)
            End If
            If Me.FUZZYSEARCHONNAME.Expression IsNot Nothing Then
                fd.FUZZYSEARCHONNAME = Me.FUZZYSEARCHONNAME.Get(context)
            End If
            If Me.PARENTORGNAME.Expression IsNot Nothing Then
                fd.PARENTORGNAME = Me.PARENTORGNAME.Get(context)
            End If
            If Me.PARENTLOOKUPID.Expression IsNot Nothing Then
                fd.PARENTLOOKUPID = Me.PARENTLOOKUPID.Get(context)
            End If
            If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
                fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
            End If
            If Me.ONLYPARENTORGS.Expression IsNot Nothing Then
                fd.ONLYPARENTORGS = Me.ONLYPARENTORGS.Get(context)
            End If
            If Me.ONLYPRIMARYORGS.Expression IsNot Nothing Then
                fd.ONLYPRIMARYORGS = Me.ONLYPRIMARYORGS.Get(context)
            End If
            If Me.EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
            If Me.WEBADDRESS.Expression IsNot Nothing Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            If Me.INCLUDENONCONSTITUENTRECORDS.Expression IsNot Nothing Then
                fd.INCLUDENONCONSTITUENTRECORDS = Me.INCLUDENONCONSTITUENTRECORDS.Get(context)
            End If
            If Me.PHONENUMBER.Expression IsNot Nothing Then
                fd.PHONENUMBER = Me.PHONENUMBER.Get(context)
            End If
            ' Last of the copies. A new search argument needs both a property in the region above
            ' and a matching block here; without the block, its value never reaches the filter.
            If Me.PROSPECTMANAGERID.Expression IsNot Nothing Then
                fd.PROSPECTMANAGERID = Me.PROSPECTMANAGERID.Get(context)
            End If

        End Sub


    End Class

End Namespace
