' Turns the workflow arguments bound on this activity into a filter for the
' constituent-with-commitment-details search list, then runs that search through the web API and
' hands back the matching record IDs. When the activity runs, GetSearchListRows builds a new
' filter object and passes it to AssignValuesToFilterData. That method copies into the filter only
' the InArgument properties declared in the second class block that have an expression bound. The
' filled filter and the provider go to the web API client's GetIDs, whose string array becomes
' this activity's result. Any new argument property must also be copied in
' AssignValuesToFilterData, or it will never reach the search.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace SearchLists.Constituent

	Partial Public NotInheritable Class ConstituentWithCommitmentDetailsSearchLoad
		Inherits SearchListLoad

		''' <summary>
		''' Fixed metadata that the SearchListLoad base class reads through overrides. Editing these
		''' strings changes only what those properties report, not how the search is filtered.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent (with commitment details) Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Provides the ability to search for constituents while displaying any outstanding commitments for that constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

		''' <summary>
		''' Builds a new filter for each call, so values bound in one run never carry into the next.
		''' The provider is passed through unchanged, and the IDs come back in whatever order and
		''' count GetIDs returns.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As New WebApiClient.SearchLists.Constituent.ConstituentWithCommitmentDetailsSearchFilterData
			AssignValuesToFilterData(activityContext, filterData)

			Return WebApiClient.SearchLists.Constituent.ConstituentWithCommitmentDetailsSearch.GetIDs(provider, filterData)
		End Function

		''' <summary>
		''' Copies each bound argument into the matching filter field of the same name. For example,
		''' if a workflow binds only FULLNAME to "Smith" and INCLUDEDECEASED to True, only
		''' fd.FULLNAME and fd.INCLUDEDECEASED are written. Every other field keeps the value it had
		''' when the filter was constructed. Get must be called with the context of the running
		''' activity, which is why this runs inside GetSearchListRows and not earlier.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As WebApiClient.SearchLists.Constituent.ConstituentWithCommitmentDetailsSearchFilterData)
			' An InArgument with no expression bound is skipped. Calling Get on it is therefore
			' avoided, and the filter field stays at its constructed value instead of being
			' overwritten.
			If Not CONSTITUENTTYPE.Expression Is Nothing Then
				fd.CONSTITUENTTYPE = CONSTITUENTTYPE.Get(context)
			End If
			If Not FULLNAME.Expression Is Nothing Then
				fd.FULLNAME = FULLNAME.Get(context)
			End If
			If Not KEYNAME.Expression Is Nothing Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If Not FIRSTNAME.Expression Is Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If Not LOOKUPID.Expression Is Nothing Then
				fd.LOOKUPID = LOOKUPID.Get(context)
			End If
			If Not ADDRESSBLOCK.Expression Is Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			If Not CITY.Expression Is Nothing Then
				fd.CITY = CITY.Get(context)
			End If
			If Not STATEID.Expression Is Nothing Then
				' A bound expression that evaluates to Nothing still assigns Nothing here, because
				' the check is on whether an expression exists, not on its result. The same holds
				' for every nullable field in this method.
				fd.STATEID = STATEID.Get(context)
			End If
			If Not POSTCODE.Expression Is Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			If Not COUNTRYID.Expression Is Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			If Not INCLUDEINACTIVE.Expression Is Nothing Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
			If Not INCLUDEDECEASED.Expression Is Nothing Then
				fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
			End If
			If Not ONLYPRIMARYADDRESS.Expression Is Nothing Then
				fd.ONLYPRIMARYADDRESS = ONLYPRIMARYADDRESS.Get(context)
			End If
			If Not EXACTMATCHONLY.Expression Is Nothing Then
				fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
			End If
			If Not ONLYCONSTITUENTSWITHCOMMITMENTS.Expression Is Nothing Then
				fd.ONLYCONSTITUENTSWITHCOMMITMENTS = ONLYCONSTITUENTSWITHCOMMITMENTS.Get(context)
			End If
			If Not SSN.Expression Is Nothing Then
				fd.SSN = SSN.Get(context)
			End If
			If Not CHECKNICKNAME.Expression Is Nothing Then
				fd.CHECKNICKNAME = CHECKNICKNAME.Get(context)
			End If
			If Not CHECKALIASES.Expression Is Nothing Then
				fd.CHECKALIASES = CHECKALIASES.Get(context)
			End If
			If Not CHECKMERGEDCONSTITUENTS.Expression Is Nothing Then
				fd.CHECKMERGEDCONSTITUENTS = CHECKMERGEDCONSTITUENTS.Get(context)
			End If
			' The date is passed as evaluated, with no range check or conversion on this side.
			If Not MINIMUMDATE.Expression Is Nothing Then
				fd.MINIMUMDATE = MINIMUMDATE.Get(context)
			End If
			If Not INCLUDEINDIVIDUALS.Expression Is Nothing Then
				fd.INCLUDEINDIVIDUALS = INCLUDEINDIVIDUALS.Get(context)
			End If
			If Not INCLUDEORGANIZATIONS.Expression Is Nothing Then
				fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
			End If
			If Not INCLUDEGROUPS.Expression Is Nothing Then
				fd.INCLUDEGROUPS = INCLUDEGROUPS.Get(context)
			End If
			If Not CHECKALTERNATELOOKUPIDS.Expression Is Nothing Then
				fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
			End If
			' Each field is handled independently, so the order of these blocks does not affect
			' the filter that is sent.
			If Not FUZZYSEARCHONNAME.Expression Is Nothing Then
				fd.FUZZYSEARCHONNAME = FUZZYSEARCHONNAME.Get(context)
			End If

		End Sub

	End Class

	''' <summary>
	''' Holds the input arguments a workflow author can bind in the designer. Each property is read
	''' only through AssignValuesToFilterData, and its name matches the filter field it feeds.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentWithCommitmentDetailsSearch (Load)")> _
	Public NotInheritable Class ConstituentWithCommitmentDetailsSearchLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad



		''' <summary>
		''' Nullable types let an argument carry "no value" to the filter. A non-nullable type would
		''' force a concrete default such as 0 or False whenever its expression is bound.
		''' </summary>
		Public Property CONSTITUENTTYPE() As System.Activities.InArgument(Of System.Nullable(Of Integer))

		Public Property FULLNAME() As System.Activities.InArgument(Of String)

		Public Property KEYNAME() As System.Activities.InArgument(Of String)

		Public Property FIRSTNAME() As System.Activities.InArgument(Of String)

		Public Property LOOKUPID() As System.Activities.InArgument(Of String)

		Public Property ADDRESSBLOCK() As System.Activities.InArgument(Of String)

		Public Property CITY() As System.Activities.InArgument(Of String)

		Public Property STATEID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property POSTCODE() As System.Activities.InArgument(Of String)

		Public Property COUNTRYID() As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property INCLUDEINACTIVE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEDECEASED() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property ONLYPRIMARYADDRESS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EXACTMATCHONLY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property ONLYCONSTITUENTSWITHCOMMITMENTS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property SSN() As System.Activities.InArgument(Of String)

		Public Property CHECKNICKNAME() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKALIASES() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKMERGEDCONSTITUENTS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property MINIMUMDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))

		Public Property INCLUDEINDIVIDUALS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEORGANIZATIONS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEGROUPS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKALTERNATELOOKUPIDS() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property FUZZYSEARCHONNAME() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

	End Class
End Namespace
