Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent

Namespace SearchLists.Constituent

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "OrganizationRecordSearch (Load)")> _
	<System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
	Public NotInheritable Class OrganizationRecordSearchLoad
		Inherits SearchListLoad
		
		''' <summary>
		''' The unique name for this search list.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Record Search"
			End Get
		End Property
		
		''' <summary>
		''' The description for this search list.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This provides the ability to search for organization records."
			End Get
		End Property
		
		''' <summary>
		''' A type code that provides indication of the contextual data available to the spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' If specified, matches exactly the appropriate KEYNAME field for Constituent objects.
		''' </summary>
		Public Property [KEYNAME]() As InArgument(Of String)
		
		''' <summary>
		''' If specified, matches exactly the appropriate LOOKUPID field based on the entity type.
		''' </summary>
		Public Property [LOOKUPID]() As InArgument(Of String)
		
		''' <summary>
		''' If specified, matches exactly the appropriate INDUSTRYCODEID field for Organization objects.
		''' </summary>
		Public Property [INDUSTRYCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' If specified, matches a partial value for STREET in the appropriate address table as it relates to the entity type.
		''' </summary>
		Public Property [ADDRESSBLOCK]() As InArgument(Of String)
		
		''' <summary>
		''' If specified, matches exactly the appropriate CITY field based on the entity type.
		''' </summary>
		Public Property [CITY]() As InArgument(Of String)
		
		''' <summary>
		''' If specified, matches exactly the appropriate STATEID reference field based on the entity type.
		''' </summary>
		Public Property [STATEID]() As InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' If specified, matches exactly the appropriate POSTCODE field based on the entity type.
		''' </summary>
		Public Property [POSTCODE]() As InArgument(Of String)
		
		''' <summary>
		''' If specified, the search includes organizations flagged as inactive.
		''' </summary>
		Public Property [INCLUDEINACTIVE]() As InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' If specified, searches the ALTERNATELOOKUPID field along with LOOKUPID.
		''' </summary>
		Public Property [CHECKALTERNATELOOKUPIDS]() As InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' Retrieves the IDs in memory for subsequent rowset generation.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
			' A new filter object is created on each execution, so no values carry over between
			' runs of this activity.
			Dim filterData As New OrganizationRecordSearchFilterData
			' The filter must be filled before GetIDs runs, because the search reads its criteria
			' from this object when it is called.
			AssignValuesToFilterData(activityContext, filterData)
			' The IDs are returned as the search produced them, with no filtering or reordering
			' here. The base class builds the rowset from this array.
			Dim ids As String() = OrganizationRecordSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' Assigns dynamic values to filter data
		''' </summary>
		Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As OrganizationRecordSearchFilterData)
			' Only arguments bound to an expression are copied. An unbound one leaves its filter
			' field at the default of a new OrganizationRecordSearchFilterData, so that criterion
			' stays unspecified rather than being set from an empty value.
			If KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			
			If LOOKUPID.Expression IsNot Nothing Then
				fd.LOOKUPID = LOOKUPID.Get(context)
			End If
			
			If INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			End If
			
			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			
			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If
			
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If
			
			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			
			' A bound expression that yields Nothing still assigns Nothing here. This is not the
			' same as leaving the argument unbound, although the two may be treated alike by the
			' search.
			If INCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
			
			If CHECKALTERNATELOOKUPIDS.Expression IsNot Nothing Then
				fd.CHECKALTERNATELOOKUPIDS = CHECKALTERNATELOOKUPIDS.Get(context)
			End If
		End Sub
	End Class
End Namespace
