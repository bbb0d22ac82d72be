' A workflow activity that runs a constituent search and returns the matching record IDs as search
' list rows. It overrides GetSearchListRows from the SearchListLoad base class. That method builds
' a ConstituentSearchFilterData from the activity's input arguments, passes it with the
' web-service provider to ConstituentSearch.GetIDs, and hands back the ID strings. The input
' arguments are optional filter values. Only those bound to an expression in the workflow are
' evaluated and copied into the filter; the rest leave the new filter object's own values
' untouched. The three read-only overrides supply fixed catalog metadata for the spec.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent

Namespace SearchLists.Constituent

	''' <summary>
	''' The Designer attribute makes the workflow designer edit this activity with
	''' SearchListLoadDesigner. The toolbox attribute gives an embedded icon resource name and the
	''' label "ConstituentSearch (Load)" for the toolbox entry.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<Designer(GetType(SearchListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentSearch (Load)")>
	Public NotInheritable Class ConstituentSearchLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

		''' <summary>
		''' Constant catalog metadata, the same for every instance. It does not depend on any input
		''' argument or on the activity context.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This provides the ability to search for constituents."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

		''' <summary>
		''' Each input argument is a String or a nullable value type, so a bound expression can pass
		''' Nothing through to the filter. Each property name matches a ConstituentSearchFilterData
		''' field of the same name, and AssignValuesToFilterData copies each one there.
		''' </summary>
		Public Property CONSTITUENTTYPE As InArgument(Of Integer?)

		Public Property FULLNAME As InArgument(Of String)

		Public Property KEYNAME As InArgument(Of String)

		Public Property FIRSTNAME As InArgument(Of String)

		Public Property LOOKUPID As InArgument(Of String)

		Public Property ADDRESSBLOCK As InArgument(Of String)

		Public Property CITY As InArgument(Of String)

		Public Property STATEID As InArgument(Of Guid?)

		Public Property POSTCODE As InArgument(Of String)

		Public Property COUNTRYID As InArgument(Of Guid?)

		Public Property INCLUDEINACTIVE As InArgument(Of Boolean?)

		Public Property INCLUDEDECEASED As InArgument(Of Boolean?)

		Public Property ONLYPRIMARYADDRESS As InArgument(Of Boolean?)

		Public Property EXACTMATCHONLY As InArgument(Of Boolean?)

		Public Property SSN As InArgument(Of String)

		Public Property CHECKNICKNAME As InArgument(Of Boolean?)

		Public Property CHECKALIASES As InArgument(Of Boolean?)

		Public Property CLASSOF As InArgument(Of Integer?)

		Public Property PRIMARYBUSINESS As InArgument(Of String)

		Public Property CHECKMERGEDCONSTITUENTS As InArgument(Of Boolean?)

		Public Property MINIMUMDATE As InArgument(Of Date?)

		Public Property EXCLUDECUSTOMGROUPS As InArgument(Of Boolean?)

		Public Property EXCLUDEHOUSEHOLDS As InArgument(Of Boolean?)

		Public Property EMAILADDRESS As InArgument(Of String)

		Public Property INCLUDEINDIVIDUALS As InArgument(Of Boolean?)

		Public Property INCLUDEORGANIZATIONS As InArgument(Of Boolean?)

		Public Property INCLUDEGROUPS As InArgument(Of Boolean?)

		Public Property CHECKALTERNATELOOKUPIDS As InArgument(Of Boolean?)

		Public Property FUZZYSEARCHONNAME As InArgument(Of Boolean?)

		Public Property INCLUDENONCONSTITUENTRECORDS As InArgument(Of Boolean?)

		Public Property PHONENUMBER As InArgument(Of String)

		Public Property PROSPECTMANAGERID As InArgument(Of Guid?)

		Public Property MIDDLENAME As InArgument(Of String)

		Public Property SUFFIXCODEID As InArgument(Of String)

		Public Property CONSTITUENCY As InArgument(Of Guid?)

		Public Property SOURCECODE As InArgument(Of String)
	
		''' <summary>
		''' Runs in three steps: build an empty filter, fill it from the bound arguments, then query
		''' through the provider. Whatever array GetIDs produces is returned unchanged.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			' A fresh filter per execution, so values from an earlier run of the same activity
			' instance never leak into this search.
			Dim fd As New ConstituentSearchFilterData()
			' The filter must be filled before GetIDs is called, because the search reads only
			' what is in the filter at that moment.
			AssignValuesToFilterData(activityContext, fd)
			' The IDs are neither filtered nor reordered here. An empty result reaches the caller
			' as it is.
			Dim ids As String() = ConstituentSearch.GetIDs(provider, fd)
			Return ids
		End Function

		''' <summary>
		''' Copies each argument into its filter field one by one. Every block writes a distinct
		''' field, so the order of the blocks does not change the result.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentSearchFilterData)
			' The Expression test separates an unbound argument from a bound one. An unbound
			' argument is skipped and its filter field keeps its initial value. A bound argument
			' whose expression evaluates to Nothing still writes Nothing into the field.
			If (CONSTITUENTTYPE.Expression) IsNot Nothing Then
				fd.CONSTITUENTTYPE = CONSTITUENTTYPE.Get(context)
			End If
			If (FULLNAME.Expression) IsNot Nothing Then
				fd.FULLNAME = FULLNAME.Get(context)
			End If
			If (KEYNAME.Expression) IsNot Nothing Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If (FIRSTNAME.Expression) IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If (LOOKUPID.Expression) IsNot Nothing Then
				fd.LOOKUPID = LOOKUPID.Get(context)
			End If
			If (ADDRESSBLOCK.Expression) IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			If (CITY.Expression) IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If
			If (STATEID.Expression) IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If
			If (POSTCODE.Expression) IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			If (COUNTRYID.Expression) IsNot Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			If (INCLUDEINACTIVE.Expression) IsNot Nothing Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
			If (INCLUDEDECEASED.Expression) IsNot Nothing Then
				fd.INCLUDEDECEASED = INCLUDEDECEASED.Get(context)
			End If
			If (ONLYPRIMARYADDRESS.Expression) IsNot Nothing Then
				fd.ONLYPRIMARYADDRESS = ONLYPRIMARYADDRESS.Get(context)
			End If
			If (EXACTMATCHONLY.Expression) IsNot Nothing Then
				fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
			End If
			If (SSN.Expression) IsNot Nothing Then
				fd.SSN = SSN.Get(context)
			End If
			If (CHECKNICKNAME.Expression) IsNot Nothing Then
				fd.CHECKNICKNAME = CHECKNICKNAME.Get(context)
			End If
			If (CHECKALIASES.Expression) IsNot Nothing Then
				fd.CHECKALIASES = CHECKALIASES.Get(context)
			End If
			If (CLASSOF.Expression) IsNot Nothing Then
				fd.CLASSOF = CLASSOF.Get(context)
			End If
			If (PRIMARYBUSINESS.Expression) IsNot Nothing Then
				fd.PRIMARYBUSINESS = PRIMARYBUSINESS.Get(context)
			End If
			If (CHECKMERGEDCONSTITUENTS.Expression) IsNot Nothing Then
				fd.CHECKMERGEDCONSTITUENTS = CHECKMERGEDCONSTITUENTS.Get(context)
			End If
			' The date is copied as is, with no time-of-day or range adjustment made here.
			If (MINIMUMDATE.Expression) IsNot Nothing Then
				fd.MINIMUMDATE = MINIMUMDATE.Get(context)
			End If
			If (EXCLUDECUSTOMGROUPS.Expression) IsNot Nothing Then
				fd.EXCLUDECUSTOMGROUPS = EXCLUDECUSTOMGROUPS.Get(context)
			End If
			If (EXCLUDEHOUSEHOLDS.Expression) IsNot Nothing Then
				fd.EXCLUDEHOUSEHOLDS = EXCLUDEHOUSEHOLDS.Get(context)
			End If
			If (EMAILADDRESS.Expression) IsNot Nothing Then
				fd.EMAILADDRESS = EMAILADDRESS.Get(context)
			End If
			If (INCLUDEINDIVIDUALS.Expression) IsNot Nothing Then
				fd.INCLUDEINDIVIDUALS = INCLUDEINDIVIDUALS.Get(context)
			End If
			If (INCLUDEORGANIZATIONS.Expression) IsNot Nothing Then
				fd.INCLUDEORGANIZATIONS = INCLUDEORGANIZATIONS.Get(context)
			End If
			If (INCLUDEGROUPS.Expression) IsNot Nothing Then
				fd.INCLUDEGROUPS = INCLUDEGROUPS.Get(context)
			End If
			If (CHECKALTERNATELOOKUPIDS.Expression) IsNot Nothing Then
				fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
			End If
			If (FUZZYSEARCHONNAME.Expression) IsNot Nothing Then
				fd.FUZZYSEARCHONNAME = FUZZYSEARCHONNAME.Get(context)
			End If
			' The Boolean? flags follow the same rule as the text fields: True, False and Nothing
			' from a bound expression are all written through.
			If (INCLUDENONCONSTITUENTRECORDS.Expression) IsNot Nothing Then
				fd.INCLUDENONCONSTITUENTRECORDS = INCLUDENONCONSTITUENTRECORDS.Get(context)
			End If
			If (PHONENUMBER.Expression) IsNot Nothing Then
				fd.PHONENUMBER = PHONENUMBER.Get(context)
			End If
			If (PROSPECTMANAGERID.Expression) IsNot Nothing Then
				fd.PROSPECTMANAGERID = PROSPECTMANAGERID.Get(context)
			End If
			If (MIDDLENAME.Expression) IsNot Nothing Then
				fd.MIDDLENAME = MIDDLENAME.Get(context)
			End If
			If (SUFFIXCODEID.Expression) IsNot Nothing Then
				fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			End If
			If (CONSTITUENCY.Expression) IsNot Nothing Then
				fd.CONSTITUENCY = CONSTITUENCY.Get(context)
			End If
			' Any argument added to this class needs a matching block in this method. Without one,
			' its value never reaches the filter, even when bound in the workflow.
			If (SOURCECODE.Expression) IsNot Nothing Then
				fd.SOURCECODE = SOURCECODE.Get(context)
			End If

		End Sub
	End Class
End Namespace
