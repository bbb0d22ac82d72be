' Workflow activity that runs the batch address search list and returns the matching IDs.
' GetSearchListRows creates a BatchAddressSearchFilterData, and AssignValuesToFilterData copies
' each bound input argument from the activity context into it. BatchAddressSearch.GetIDs then
' sends that filter through the supplied provider and returns the IDs. Besides the address fields,
' it carries name-matching, constituent-inclusion and exclusion options, twenty-four arguments in
' all. Each argument is copied to the filter field of the same name.
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient


Namespace SearchLists.Address
	''' <summary>
	''' The designer type and the toolbox caption control how this activity is shown and edited in a
	''' workflow designer.
	''' </summary>
	<DesignerAttribute(GetType(SearchListLoadDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BatchAddressSearch (Load)")>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchAddressSearchLoad
        Inherits SearchListLoad

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Address Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This provides the ability to search for constituents' addresses."
            End Get
        End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

        ''' <summary>
        ''' Each InArgument maps onto the like-named filter field. An unbound argument is skipped
        ''' and leaves that field at the filter's own starting value.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        ''' <summary>
        ''' FULLNAME is a separate name input alongside KEYNAME and FIRSTNAME. All three are passed
        ''' independently, and nothing here combines them or checks them against one another.
        ''' </summary>
        Public Property FULLNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property LOOKUPID As InArgument(Of String)

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property ONLYPRIMARYADDRESS As InArgument(Of Nullable(Of Boolean))

        Public Property EXACTMATCHONLY As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' These nullable Boolean switches are forwarded unchanged. A bound expression yielding
        ''' Nothing sends Nothing, not False, so the activity itself applies no default for an
        ''' absent flag.
        ''' </summary>
        Public Property INCLUDEINDIVIDUALS As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEORGANIZATIONS As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEGROUPS As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKALTERNATELOOKUPIDS As InArgument(Of Nullable(Of Boolean))

        Public Property FUZZYSEARCHONNAME As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKNICKNAME As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKALIASES As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

        Public Property INCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' CONSTITUENTTYPE is a nullable Integer that is passed through without any range check.
        ''' Whatever value the expression yields, including Nothing, reaches the filter as is.
        ''' </summary>
        Public Property CONSTITUENTTYPE As InArgument(Of Nullable(Of Integer))

        Public Property EXCLUDECUSTOMGROUPS As InArgument(Of Nullable(Of Boolean))

        Public Property EXCLUDEHOUSEHOLDS As InArgument(Of Nullable(Of Boolean))

        Public Property CHECKMERGEDCONSTITUENTS As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Returns the array from GetIDs directly. There is no exception handling here, so a
        ''' failing web call raises its exception into the running workflow.
        ''' </summary>
        Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			'AutoGenerationSource("BBMetalWeb", "2010.7.1.0") Don't remove this line

			Dim filterData As New WebApiClient.SearchLists.Address.BatchAddressSearchFilterData
			AssignValuesToFilterData(activityContext, filterData)
			Dim result() As String = WebApiClient.SearchLists.Address.BatchAddressSearch.GetIDs(provider, filterData)
			Return result

        End Function


        ''' <summary>
        ''' Each block below reads only its own argument and writes a distinct filter field, so the
        ''' order of the blocks has no effect on the result. Adding a new argument needs both a
        ''' property above and a matching block here, or its value is never sent. For example,
        ''' binding only KEYNAME to "Smith" and INCLUDEDECEASED to True sets just those two fields,
        ''' while the other twenty-two keep their starting values.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.SearchLists.Address.BatchAddressSearchFilterData)
			'AutoGenerationSource("BBMetalWeb", "2010.7.1.0") Don't remove this line
			If Me.KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If Me.FULLNAME.Expression IsNot Nothing Then
				fd.FULLNAME = Me.FULLNAME.Get(context)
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
			If Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing Then
				fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
			End If
			If Me.EXACTMATCHONLY.Expression IsNot Nothing Then
				fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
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
			If Me.CHECKNICKNAME.Expression IsNot Nothing Then
				fd.CHECKNICKNAME = Me.CHECKNICKNAME.Get(context)
			End If
			If Me.CHECKALIASES.Expression IsNot Nothing Then
				fd.CHECKALIASES = Me.CHECKALIASES.Get(context)
			End If
			If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
			End If
			If Me.INCLUDEDECEASED.Expression IsNot Nothing Then
				fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
			End If
			' The Integer is copied like the flags, and no mapping to any list of allowed types
			' happens in this activity.
			If Me.CONSTITUENTTYPE.Expression IsNot Nothing Then
				fd.CONSTITUENTTYPE = Me.CONSTITUENTTYPE.Get(context)
			End If
			If Me.EXCLUDECUSTOMGROUPS.Expression IsNot Nothing Then
				fd.EXCLUDECUSTOMGROUPS = Me.EXCLUDECUSTOMGROUPS.Get(context)
			End If
			If Me.EXCLUDEHOUSEHOLDS.Expression IsNot Nothing Then
				fd.EXCLUDEHOUSEHOLDS = Me.EXCLUDEHOUSEHOLDS.Get(context)
			End If
			' This is the last copy. Once it runs, the filter holds a value for every bound
			' argument, and GetSearchListRows sends the filter to GetIDs.
			If Me.CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing Then
				fd.CHECKMERGEDCONSTITUENTS = Me.CHECKMERGEDCONSTITUENTS.Get(context)
			End If
		End Sub

	End Class
End Namespace
