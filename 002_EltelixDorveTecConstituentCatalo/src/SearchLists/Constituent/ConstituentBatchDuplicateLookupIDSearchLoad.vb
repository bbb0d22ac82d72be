' Defines a workflow activity that runs the "Constituent Batch Duplicate Lookup ID Search" catalog
' search list and returns the IDs of the rows it finds. In GetSearchListRows, a new filter object
' is filled from the activity's input arguments and passed with the web service provider to the
' search's GetIDs call. An argument is copied into the filter only when it has an expression bound
' to it.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.SearchLists.Constituent
Imports System.Activities
Imports Eltelix.DorveTec

Namespace SearchLists.Constituent

	''' <exclude/>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentBatchDuplicateLookupIDSearch (Load)")> _
	<Designer(GetType(SearchListLoadDesigner))> _
	Public NotInheritable Class ConstituentBatchDuplicateLookupIDSearchLoad
		Inherits SearchListLoad

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Duplicate Lookup ID Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Search for Duplicate Constituents in Constituent Batch by Lookup ID."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		''' <summary>
		''' Each of these inputs is optional in the designer; its value reaches the filter only when
		''' an expression is bound, as checked in AssignValuesToFilterData.
		''' </summary>
		Public Property PRIMARYRECORDID() As InArgument(Of Guid?)
		Public Property LOOKUP_ID() As InArgument(Of String)
		Public Property KEYNAME() As InArgument(Of String)
		Public Property FIRSTNAME() As InArgument(Of String)
		Public Property CONSTITUENTTYPECODE() As InArgument(Of Byte?)

		''' <summary>
		''' Overrides the base row query: it builds a fresh filter for each execution and returns
		''' the search's ID array unchanged.
		''' </summary>
		Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
			Dim filterData As New ConstituentBatchDuplicateLookupIDSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim resultIDs As String() = ConstituentBatchDuplicateLookupIDSearch.GetIDs(provider, filterData)
			Return resultIDs
		End Function

		Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchDuplicateLookupIDSearchFilterData)
			' Testing Expression rather than the evaluated value separates an unbound argument
			' from one bound to an expression that yields Nothing, which is still copied into the
			' filter.
			If PRIMARYRECORDID.Expression IsNot Nothing Then fd.PRIMARYRECORDID = PRIMARYRECORDID.Get(context)
			If LOOKUP_ID.Expression IsNot Nothing Then fd.LOOKUP_ID = LOOKUP_ID.Get(context)
			If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
			If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If CONSTITUENTTYPECODE.Expression IsNot Nothing Then fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
		End Sub
	End Class

End Namespace
