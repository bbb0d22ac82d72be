' Supplies a workflow activity that runs the staff constituent search and returns the IDs of the
' matching records. GetSearchListRows overrides the base search-list loader. It creates a new
' filter object and has AssignValuesToFilterData copy in each workflow argument that is bound to
' an expression. It then passes the filter to the search client's GetIDs. Arguments with no
' expression are skipped, so those filter fields keep whatever value a new filter object has. A
' fresh filter is built on every call, so no filter state carries over between runs.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Bbcw = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent

Namespace SearchLists.Constituent
	<GeneratedCode("SyneTro", "2010.7.1.0")> _
	<Designer(GetType(SearchListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "StaffSearch (Load)")> _
	Public NotInheritable Class StaffSearchLoad
		Inherits SearchListLoad

		' This class is generated. Any modifications will be lost.

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Name of the catalog search spec this activity loads, reported to the base class
				' through the override.
				Return "Staff Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This search is for finding constituents who are members of the staff constituency."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property


		''' <summary>
		''' Each InArgument below matches one field of StaffSearchFilterData and is copied into it
		''' only when bound. The Nullable value types let a bound expression pass Nothing through to
		''' the filter field.
		''' </summary>
		Public Property CONSTITUENTTYPE As InArgument(Of System.Nullable(Of Integer))

		Public Property FULLNAME As InArgument(Of String)

		Public Property KEYNAME As InArgument(Of String)

		Public Property FIRSTNAME As InArgument(Of String)

		Public Property LOOKUPID As InArgument(Of String)

		Public Property ADDRESSBLOCK As InArgument(Of String)

		Public Property CITY As InArgument(Of String)

		Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property POSTCODE As InArgument(Of String)

		Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property INCLUDEINACTIVE As InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEDECEASED As InArgument(Of System.Nullable(Of Boolean))

		Public Property ONLYPRIMARYADDRESS As InArgument(Of System.Nullable(Of Boolean))

		Public Property EXACTMATCHONLY As InArgument(Of System.Nullable(Of Boolean))

		Public Property SSN As InArgument(Of String)

		Public Property CHECKNICKNAME As InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKALIASES As InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKMERGEDCONSTITUENTS As InArgument(Of System.Nullable(Of Boolean))

		Public Property MINIMUMDATE As InArgument(Of System.Nullable(Of Date))

		Public Property INCLUDEINDIVIDUALS As InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEORGANIZATIONS As InArgument(Of System.Nullable(Of Boolean))

		Public Property INCLUDEGROUPS As InArgument(Of System.Nullable(Of Boolean))

		Public Property CHECKALTERNATELOOKUPIDS As InArgument(Of System.Nullable(Of Boolean))

		Public Property FUZZYSEARCHONNAME As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' SITEFILTERMODE is the only argument typed as a non-nullable enum, taken from the filter
		''' class itself, so a bound expression always yields a concrete enum value.
		''' </summary>
		Public Property SITEFILTERMODE As InArgument(Of Bbcw.StaffSearchFilterData.SITEFILTERMODEVALUES)


		''' <summary>
		''' Builds the filter, fills it from the activity context and asks the search client for
		''' matching IDs. Whatever GetIDs returns is passed back unchanged.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			Dim fd As Bbcw.StaffSearchFilterData = New Bbcw.StaffSearchFilterData
			' Must run before GetIDs, because the filter is sent as it stands at that call. Values
			' copied afterwards would have no effect on the search.
			Me.AssignValuesToFilterData(activityContext, fd)
			Dim ids As String() = Bbcw.StaffSearch.GetIDs(provider, fd)
			Return ids
		End Function

		''' <summary>
		''' Copies each bound argument into the matching filter field. The Expression check tells an
		''' argument with no expression, which leaves the filter field untouched, from one bound to
		''' an expression. A bound argument's value is evaluated in this context and assigned even
		''' if it is Nothing. For example, with only FULLNAME and INCLUDEDECEASED bound, just those
		''' two fields change and the other 23 keep the values a new filter object has.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Bbcw.StaffSearchFilterData)
			If (Me.CONSTITUENTTYPE.Expression IsNot Nothing) Then
				fd.CONSTITUENTTYPE = Me.CONSTITUENTTYPE.Get(context)
			End If
			If (Me.FULLNAME.Expression IsNot Nothing) Then
				fd.FULLNAME = Me.FULLNAME.Get(context)
			End If
			If (Me.KEYNAME.Expression IsNot Nothing) Then
				fd.KEYNAME = Me.KEYNAME.Get(context)
			End If
			If (Me.FIRSTNAME.Expression IsNot Nothing) Then
				fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
			End If
			If (Me.LOOKUPID.Expression IsNot Nothing) Then
				fd.LOOKUPID = Me.LOOKUPID.Get(context)
			End If
			If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
			If (Me.CITY.Expression IsNot Nothing) Then
				fd.CITY = Me.CITY.Get(context)
			End If
			If (Me.STATEID.Expression IsNot Nothing) Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
			If (Me.POSTCODE.Expression IsNot Nothing) Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
			If (Me.COUNTRYID.Expression IsNot Nothing) Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
			If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then
				fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
			End If
			If (Me.INCLUDEDECEASED.Expression IsNot Nothing) Then
				fd.INCLUDEDECEASED = Me.INCLUDEDECEASED.Get(context)
			End If
			If (Me.ONLYPRIMARYADDRESS.Expression IsNot Nothing) Then
				fd.ONLYPRIMARYADDRESS = Me.ONLYPRIMARYADDRESS.Get(context)
			End If
			If (Me.EXACTMATCHONLY.Expression IsNot Nothing) Then
				fd.EXACTMATCHONLY = Me.EXACTMATCHONLY.Get(context)
			End If
			If (Me.SSN.Expression IsNot Nothing) Then
				fd.SSN = Me.SSN.Get(context)
			End If
			If (Me.CHECKNICKNAME.Expression IsNot Nothing) Then
				fd.CHECKNICKNAME = Me.CHECKNICKNAME.Get(context)
			End If
			If (Me.CHECKALIASES.Expression IsNot Nothing) Then
				fd.CHECKALIASES = Me.CHECKALIASES.Get(context)
			End If
			If (Me.CHECKMERGEDCONSTITUENTS.Expression IsNot Nothing) Then
				fd.CHECKMERGEDCONSTITUENTS = Me.CHECKMERGEDCONSTITUENTS.Get(context)
			End If
			If (Me.MINIMUMDATE.Expression IsNot Nothing) Then
				fd.MINIMUMDATE = Me.MINIMUMDATE.Get(context)
			End If
			If (Me.INCLUDEINDIVIDUALS.Expression IsNot Nothing) Then
				fd.INCLUDEINDIVIDUALS = Me.INCLUDEINDIVIDUALS.Get(context)
			End If
			If (Me.INCLUDEORGANIZATIONS.Expression IsNot Nothing) Then
				fd.INCLUDEORGANIZATIONS = Me.INCLUDEORGANIZATIONS.Get(context)
			End If
			If (Me.INCLUDEGROUPS.Expression IsNot Nothing) Then
				fd.INCLUDEGROUPS = Me.INCLUDEGROUPS.Get(context)
			End If
			If (Me.CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing) Then
				fd.CHECKALTERNATELOOKUPIDS = Me.CHECKALTERNATELOOKUPIDS.Get(context)
			End If
			If (Me.FUZZYSEARCHONNAME.Expression IsNot Nothing) Then
				fd.FUZZYSEARCHONNAME = Me.FUZZYSEARCHONNAME.Get(context)
			End If
			' SITEFILTERMODE follows the same rule; when it is unbound, the enum value already in
			' the filter stands.
			If (Me.SITEFILTERMODE.Expression IsNot Nothing) Then
				fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
			End If
		End Sub
	End Class
End Namespace
