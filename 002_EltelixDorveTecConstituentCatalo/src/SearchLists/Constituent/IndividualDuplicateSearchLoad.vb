' Runs the individual duplicate search from a workflow by turning up to four bound name and
' address arguments into a filter and returning the IDs the web API search finds.
' GetSearchListRows creates the filter and has AssignValuesToFilterData copy each argument that
' has an expression bound. It then calls the client's GetIDs with the provider, and the resulting
' string array is returned unchanged.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace SearchLists.Constituent
	Partial Public NotInheritable Class IndividualDuplicateSearchLoad
		Inherits SearchListLoad

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual Duplicate Search "
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This provides the ability to search for duplicates on individual add forms."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

		''' <summary>
		''' A new filter is created on every execution, so the arguments from one run cannot leak
		''' into another.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As New WebApiClient.SearchLists.Constituent.IndividualDuplicateSearchFilterData
			AssignValuesToFilterData(activityContext, filterData)

			Return WebApiClient.SearchLists.Constituent.IndividualDuplicateSearch.GetIDs(provider, filterData)
		End Function

		''' <summary>
		''' Only arguments with a bound expression are copied. For example, binding just LASTNAME
		''' and ADDRESS_POSTCODE sets those two fields and leaves FIRSTNAME and ADDRESS_ADDRESSBLOCK
		''' at their constructed values. A bound expression that yields Nothing is still assigned.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As WebApiClient.SearchLists.Constituent.IndividualDuplicateSearchFilterData)
			If Not LASTNAME.Expression Is Nothing Then
				fd.LASTNAME = LASTNAME.Get(context)
			End If
			If Not FIRSTNAME.Expression Is Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If Not ADDRESS_POSTCODE.Expression Is Nothing Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			If Not ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If

		End Sub

	End Class

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "IndividualDuplicateSearch (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
	Partial Public NotInheritable Class IndividualDuplicateSearchLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad


		''' <summary>
		''' These four string arguments are the only inputs this activity sends to the duplicate
		''' search. Adding one here without copying it in AssignValuesToFilterData leaves it with no
		''' effect.
		''' </summary>
		Public Property LASTNAME() As System.Activities.InArgument(Of String)

		Public Property FIRSTNAME() As System.Activities.InArgument(Of String)

		Public Property ADDRESS_POSTCODE() As System.Activities.InArgument(Of String)

		Public Property ADDRESS_ADDRESSBLOCK() As System.Activities.InArgument(Of String)

	End Class


End Namespace
