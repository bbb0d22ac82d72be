' Wraps one server-side search as a workflow code activity. The workflow binds any subset of the
' filter arguments. When rows are requested, GetSearchListRows builds a fresh filter object,
' copies in only the bound arguments, and passes it with the web service provider to the generated
' client's GetIDs call. A new filter object is made on every call, so values from one run never
' carry into the next.
Imports System
Imports System.Collections.Generic
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Constituent
	''' <summary>
	''' The attributes mark the class as generated and attach the shared search-list designer. They
	''' also register a toolbox entry whose image comes from the named embedded resource and whose
	''' label is the quoted text.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(SearchListLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BoardMemberSearch (Load)")> _
	Public NotInheritable Class BoardMemberSearchLoad
		Inherits SearchListLoad
		#Region "Properties"
		''' <summary>
		''' Fixed literal returned through the base-class override; nothing derives it, so a renamed
		''' spec needs this string edited by hand.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Board Member Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This search is for finding constituents who are members of the board member constituency."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

		''' <summary>
		''' Each filter argument is an InArgument so the workflow can bind an expression to it.
		''' Value types are nullable so a bound expression can yield Nothing and pass it on to the
		''' filter.
		''' </summary>
		Public Property CONSTITUENTTYPE() As InArgument(Of Integer?)

		Public Property FULLNAME() As InArgument(Of String)

		Public Property KEYNAME() As InArgument(Of String)

		Public Property FIRSTNAME() As InArgument(Of String)

		Public Property LOOKUPID() As InArgument(Of String)

		Public Property ADDRESSBLOCK() As InArgument(Of String)

		Public Property CITY() As InArgument(Of String)

		Public Property STATEID() As InArgument(Of Guid?)

		Public Property POSTCODE() As InArgument(Of String)

		Public Property COUNTRYID() As InArgument(Of Guid?)

		Public Property INCLUDEINACTIVE() As InArgument(Of Boolean?)

		Public Property INCLUDEDECEASED() As InArgument(Of Boolean?)

		Public Property ONLYPRIMARYADDRESS() As InArgument(Of Boolean?)

		Public Property EXACTMATCHONLY() As InArgument(Of Boolean?)

		Public Property SSN() As InArgument(Of String)

		Public Property CHECKNICKNAME() As InArgument(Of Boolean?)

		Public Property CHECKALIASES() As InArgument(Of Boolean?)

		Public Property CHECKMERGEDCONSTITUENTS() As InArgument(Of Boolean?)

		Public Property MINIMUMDATE() As InArgument(Of Date?)

		Public Property INCLUDEINDIVIDUALS() As InArgument(Of Boolean?)

		Public Property INCLUDEORGANIZATIONS() As InArgument(Of Boolean?)

		Public Property INCLUDEGROUPS() As InArgument(Of Boolean?)

		Public Property CHECKALTERNATELOOKUPIDS() As InArgument(Of Boolean?)

		Public Property FUZZYSEARCHONNAME() As InArgument(Of Boolean?)

		''' <summary>
		''' Not nullable, unlike the other value arguments: it uses the filter type's own
		''' enumeration, so a bound expression must produce a value of that type.
		''' </summary>
		Public Property SITEFILTERMODE() As InArgument(Of WebApiClient.SearchLists.Constituent.BoardMemberSearchFilterData.SITEFILTERMODEVALUES)

		#End Region

		#Region "Methods"
		Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
			'This search list spec does not support context records, so a context record ID is not used in the implementation.
			Dim filterData = New WebApiClient.SearchLists.Constituent.BoardMemberSearchFilterData

			' Must run before GetIDs, because the service call reads the filter object as it
			' stands at that moment.
			AssignValuesToFilterData(activityContext, filterData)

			' The generated client's string array of IDs is returned as is, with no filtering,
			' sorting or de-duplication here.
			Dim Ids = WebApiClient.SearchLists.Constituent.BoardMemberSearch.GetIDs(provider, filterData)

			Return Ids
		End Function

		''' <summary>
		''' Copies each argument only when an expression is bound to it. An unbound argument leaves
		''' its filter field at the new object's initial value, while a bound expression that
		''' evaluates to Nothing overwrites the field with Nothing. For example, with only FULLNAME
		''' bound to "Smith", fd.FULLNAME becomes "Smith" and the other 24 fields keep their initial
		''' values. Each property is dereferenced directly, so it must itself be set before this
		''' runs.
		''' </summary>
		Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.SearchLists.Constituent.BoardMemberSearchFilterData)
			If Not (CONSTITUENTTYPE.Expression Is Nothing) Then
				fd.CONSTITUENTTYPE = CONSTITUENTTYPE.Get(context)
			End If
			If Not (FULLNAME.Expression Is Nothing) Then
				fd.FULLNAME = FULLNAME.Get(context)
			End If
			If Not (KEYNAME.Expression Is Nothing) Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If Not (FIRSTNAME.Expression Is Nothing) Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If Not (LOOKUPID.Expression Is Nothing) Then
				fd.LOOKUPID = LOOKUPID.Get(context)
			End If
			If Not (ADDRESSBLOCK.Expression Is Nothing) Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			If Not (CITY.Expression Is Nothing) Then
				fd.CITY = CITY.Get(context)
			End If
			If Not (STATEID.Expression Is Nothing) Then
				fd.STATEID = STATEID.Get(context)
			End If
			If Not (POSTCODE.Expression Is Nothing) Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			If Not (COUNTRYID.Expression Is Nothing) Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			If Not (INCLUDEINACTIVE.Expression Is Nothing) Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
			If Not (INCLUDEDECEASED.Expression Is Nothing) Then
				fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
			End If
			If Not (ONLYPRIMARYADDRESS.Expression Is Nothing) Then
				fd.ONLYPRIMARYADDRESS = ONLYPRIMARYADDRESS.Get(context)
			End If
			If Not (EXACTMATCHONLY.Expression Is Nothing) Then
				fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
			End If
			If Not (SSN.Expression Is Nothing) Then
				fd.SSN = SSN.Get(context)
			End If
			If Not (CHECKNICKNAME.Expression Is Nothing) Then
				fd.CHECKNICKNAME = CHECKNICKNAME.Get(context)
			End If
			If Not (CHECKALIASES.Expression Is Nothing) Then
				fd.CHECKALIASES = CHECKALIASES.Get(context)
			End If
			If Not (CHECKMERGEDCONSTITUENTS.Expression Is Nothing) Then
				fd.CHECKMERGEDCONSTITUENTS = CHECKMERGEDCONSTITUENTS.Get(context)
			End If
			If Not (MINIMUMDATE.Expression Is Nothing) Then
				fd.MINIMUMDATE = MINIMUMDATE.Get(context)
			End If
			If Not (INCLUDEINDIVIDUALS.Expression Is Nothing) Then
				fd.INCLUDEINDIVIDUALS = INCLUDEINDIVIDUALS.Get(context)
			End If
			If Not (INCLUDEORGANIZATIONS.Expression Is Nothing) Then
				fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
			End If
			If Not (INCLUDEGROUPS.Expression Is Nothing) Then
				fd.INCLUDEGROUPS = INCLUDEGROUPS.Get(context)
			End If
			If Not (CHECKALTERNATELOOKUPIDS.Expression Is Nothing) Then
				fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
			End If
			If Not (FUZZYSEARCHONNAME.Expression Is Nothing) Then
				fd.FUZZYSEARCHONNAME = FUZZYSEARCHONNAME.Get(context)
			End If
			' A new filter argument needs both a property above and its own guarded block here, or
			' its binding is never passed to the search.
			If Not (SITEFILTERMODE.Expression Is Nothing) Then
				fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
			End If

		End Sub
		#End Region
	End Class
End Namespace
