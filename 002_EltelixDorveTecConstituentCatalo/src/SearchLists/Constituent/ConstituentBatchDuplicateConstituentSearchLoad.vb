' Runs the constituent-batch duplicate search as a workflow code activity. GetSearchListRows
' creates a new filter object and copies in whichever of the five arguments the workflow bound. It
' then returns the ID array from the generated client's GetIDs call unchanged.
Namespace SearchLists.Constituent
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ConstituentBatchDuplicateConstituentSearch (Load)"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
	Public NotInheritable Class ConstituentBatchDuplicateConstituentSearchLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

		#Region "Properties"
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Batch Duplicate Constituent Search"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Search for Duplicate Constituents in Constituent Batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				'Context Record
				Return ""
			End Get
		End Property

		''' <summary>
		''' The square brackets are escaped-identifier syntax and change nothing here; the same
		''' names are used unbracketed below.
		''' </summary>
		Public Property [KEYNAME]() As System.Activities.InArgument(Of String)
		Public Property [FIRSTNAME]() As System.Activities.InArgument(Of String)
		Public Property [ADDRESS_ADDRESSBLOCK]() As System.Activities.InArgument(Of String)
		Public Property [ADDRESS_POSTCODE]() As System.Activities.InArgument(Of String)
		''' <summary>
		''' Typed as a nullable Byte rather than Boolean, so a bound expression must produce a byte
		''' value or Nothing.
		''' </summary>
		Public Property [ISORGANIZATION]() As System.Activities.InArgument(Of System.Nullable(Of Byte))
		#End Region

		#Region "Methods"
		Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
			'This search list spec does not support context records, so a context record ID is not used in the implementation.
		    Dim filterData As New WebApiClient.SearchLists.Constituent.ConstituentBatchDuplicateConstituentSearchFilterData 

			' Fills the filter before the service call reads it.
			AssignValuesToFilterData(activityContext, filterData)

			Dim Ids = WebApiClient.SearchLists.Constituent.ConstituentBatchDuplicateConstituentSearch.GetIDs(provider, filterData)

			Return Ids
		End Function

		''' <summary>
		''' Copies an argument only when an expression is bound to it. Unbound ones keep the new
		''' filter's initial value, while a bound expression yielding Nothing writes Nothing. For
		''' example, binding only KEYNAME and ADDRESS_POSTCODE sets exactly those two fields.
		''' </summary>
		Private Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.SearchLists.Constituent.ConstituentBatchDuplicateConstituentSearchFilterData)
			If Not (KEYNAME.Expression Is Nothing) Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If Not (FIRSTNAME.Expression Is Nothing) Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If Not (ADDRESS_ADDRESSBLOCK.Expression Is Nothing) Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If Not (ADDRESS_POSTCODE.Expression Is Nothing) Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			If Not (ISORGANIZATION.Expression Is Nothing) Then
				fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			End If
		End Sub
		#End Region
	End Class
End Namespace
