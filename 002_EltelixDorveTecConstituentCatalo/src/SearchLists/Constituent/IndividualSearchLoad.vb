' Exposes the Individual Search catalog search list as a workflow activity whose filter criteria
' are set through InArgument properties. When the base class's GetSearchListRows override runs, it
' copies every criterion that has an expression bound into a new IndividualSearchFilterData. It
' then passes that filter and the supplied web service provider to IndividualSearch.GetIDs and
' returns the ID strings unchanged. The three read-only catalog properties describe the spec, and
' nothing outside the argument bindings persists between executions.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Constituent
    ''' <summary>
    ''' The toolbox attribute pairs an embedded image resource with the caption shown for the
    ''' activity, and the Designer attribute ties it to SearchListLoadDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "IndividualSearch (Load)")>
    <Designer(GetType(SearchListLoadDesigner))>
    Public NotInheritable Class IndividualSearchLoad

    Inherits SearchListLoad

#Region "Search List Info"

        ''' <summary>
        ''' These constants are identical on every read, so they identify the spec independently of
        ''' any argument values.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Individual Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This provides the ability to search for individuals."
            End Get
        End Property

		''' <summary>
		''' An empty string is returned rather than Nothing, so callers reading this property never
		''' receive a null reference.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

#End Region

#Region "Custom parameters and GetSearchListRows implementation"
    ''' <summary>
    ''' Every criterion is optional; value types are wrapped in Nullable so a bound expression may
    ''' still evaluate to Nothing, which AssignValuesToFilterData then copies into the filter as
    ''' Nothing.
    ''' </summary>
    Public Property CONSTITUENTTYPE As InArgument(Of Nullable(Of Integer))   
	Public Property FULLNAME As InArgument(Of String)   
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
	Public Property SSN As InArgument(Of String)   
	Public Property CHECKNICKNAME As InArgument(Of Nullable(Of Boolean))   
	Public Property CHECKALIASES As InArgument(Of Nullable(Of Boolean))   
	Public Property CHECKMERGEDCONSTITUENTS As InArgument(Of Nullable(Of Boolean))   
	Public Property MINIMUMDATE As InArgument(Of Nullable(Of DateTime))   
	Public Property CLASSOF As InArgument(Of Nullable(Of Integer))   
	Public Property PRIMARYBUSINESS As InArgument(Of String)   
	Public Property EMAILADDRESS As InArgument(Of String)   
	Public Property INCLUDEINDIVIDUALS As InArgument(Of Nullable(Of Boolean))   
	Public Property INCLUDEORGANIZATIONS As InArgument(Of Nullable(Of Boolean))   
	Public Property INCLUDEGROUPS As InArgument(Of Nullable(Of Boolean))   
	Public Property CHECKALTERNATELOOKUPIDS As InArgument(Of Nullable(Of Boolean))   
	Public Property FUZZYSEARCHONNAME As InArgument(Of Nullable(Of Boolean))   
	Public Property INCLUDENONCONSTITUENTRECORDS As InArgument(Of Nullable(Of Boolean))   
	Public Property PHONENUMBER As InArgument(Of String)   
	Public Property PROSPECTMANAGERID As InArgument(Of Nullable(Of Guid))   
	Public Property MIDDLENAME As InArgument(Of String)   
	Public Property SUFFIXCODEID As InArgument(Of String)   
	Public Property CONSTITUENCY As InArgument(Of Nullable(Of Guid))   
	Public Property SOURCECODE As InArgument(Of String)   

        ''' <summary>
        ''' A new filter object is created on every call, so criteria from one execution cannot
        ''' carry over into the next even though the activity instance is reused.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
            Dim fd As New IndividualSearchFilterData

            ' The filter has to be filled before GetIDs is called, because GetIDs receives only
            ' the provider and the filter, not the activity context.
            AssignValuesToFilterData(activityContext, fd)

            ' The array from GetIDs is returned as is, with no filtering or deduplication here, so
            ' an empty result or Nothing passes straight through to the caller.
            Dim ids As String() = IndividualSearch.GetIDs(provider, fd)

            Return ids
        End Function

        ''' <summary>
        ''' Each line evaluates one argument within the current execution context, but only when an
        ''' expression is bound to it. Unbound arguments leave the matching filter field as the
        ''' IndividualSearchFilterData constructor set it. For example, if only KEYNAME is bound to
        ''' "Smith" and INCLUDEDECEASED to True, those two fields are written and the other 34 are
        ''' untouched.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As IndividualSearchFilterData)
            ' Calling Get only for bound arguments separates "not set" from "set to Nothing"; a
            ' bound expression that yields Nothing still overwrites the field with Nothing.
            If Me.CONSTITUENTTYPE.Expression IsNot Nothing Then fd.CONSTITUENTTYPE = Me.CONSTITUENTTYPE.Get(context)
			If Me.FULLNAME.Expression IsNot Nothing Then fd.FULLNAME = Me.FULLNAME.Get(context)
			If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
			If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
			If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
			If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
			If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
			If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
			If Me.INCLUDEDECEASED.Expression IsNot Nothing Then fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
			If Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing Then fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
			If Me.EXACTMATCHONLY.Expression IsNot Nothing Then fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
			If Me.ONLYPROSPECTS.Expression IsNot Nothing Then fd.ONLYPROSPECTS = Me.ONLYPROSPECTS.Get(context)
			If Me.ONLYFUNDRAISERS.Expression IsNot Nothing Then fd.ONLYFUNDRAISERS = Me.ONLYFUNDRAISERS.Get(context)
			' Like every other string criterion, the value is copied without trimming or
			' validation, so any formatting rules are left to the service behind GetIDs.
			If Me.SSN.Expression IsNot Nothing Then fd.SSN = Me.SSN.Get(context)
			If Me.CHECKNICKNAME.Expression IsNot Nothing Then fd.CHECKNICKNAME = Me.CHECKNICKNAME.Get(context)
			If Me.CHECKALIASES.Expression IsNot Nothing Then fd.CHECKALIASES = Me.CHECKALIASES.Get(context)
			If Me.CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing Then fd.CHECKMERGEDCONSTITUENTS = Me.CHECKMERGEDCONSTITUENTS.Get(context)
			If Me.MINIMUMDATE.Expression IsNot Nothing Then fd.MINIMUMDATE = Me.MINIMUMDATE.Get(context)
			If Me.CLASSOF.Expression IsNot Nothing Then fd.CLASSOF = Me.CLASSOF.Get(context)
			If Me.PRIMARYBUSINESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS = Me.PRIMARYBUSINESS.Get(context)
			If Me.EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
			If Me.INCLUDEINDIVIDUALS.Expression IsNot Nothing Then fd.INCLUDEINDIVIDUALS = Me.INCLUDEINDIVIDUALS.Get(context)
			If Me.INCLUDEORGANIZATIONS.Expression IsNot Nothing Then fd.INCLUDEORGANIZATIONS = Me.INCLUDEORGANIZATIONS.Get(context)
			If Me.INCLUDEGROUPS.Expression IsNot Nothing Then fd.INCLUDEGROUPS = Me.INCLUDEGROUPS.Get(context)
			If Me.CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then fd.CHECKALTERNATELOOKUPIDS = Me.CHECKALTERNATELOOKUPIDS.Get(context)
			If Me.FUZZYSEARCHONNAME.Expression IsNot Nothing Then fd.FUZZYSEARCHONNAME = Me.FUZZYSEARCHONNAME.Get(context)
			If Me.INCLUDENONCONSTITUENTRECORDS.Expression IsNot Nothing Then fd.INCLUDENONCONSTITUENTRECORDS = Me.INCLUDENONCONSTITUENTRECORDS.Get(context)
			If Me.PHONENUMBER.Expression IsNot Nothing Then fd.PHONENUMBER = Me.PHONENUMBER.Get(context)
			If Me.PROSPECTMANAGERID.Expression IsNot Nothing Then fd.PROSPECTMANAGERID = Me.PROSPECTMANAGERID.Get(context)
			If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
			If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
			If Me.CONSTITUENCY.Expression IsNot Nothing Then fd.CONSTITUENCY = Me.CONSTITUENCY.Get(context)
			' Each line writes a different filter property, so their order does not matter. A new
			' InArgument must be given its own line here, or its bound value is silently never
			' sent.
			If Me.SOURCECODE.Expression IsNot Nothing Then fd.SOURCECODE = Me.SOURCECODE.Get(context)
        End Sub

#End Region

	End Class
End NameSpace
