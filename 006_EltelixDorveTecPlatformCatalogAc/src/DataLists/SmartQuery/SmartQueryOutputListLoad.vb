' Returns the output columns of one smart query as SmartQueryOutputListRow values. GetDataListRows
' resolves ContextRecordId through the activity context and sends it with the provider to
' SmartQueryOutputList.GetRows, handing back that array unchanged. The catalog overrides give
' constant name, description and record type.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SmartQuery
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SmartQuery
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartQueryOutputList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class SmartQueryOutputListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SmartQueryOutputListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' Stateless apart from the argument binding. Two executions with the same id and provider
		''' make two separate GetRows calls, since nothing is cached between them.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SmartQueryOutputListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SmartQueryOutputListRow() = SmartQueryOutputList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Query Output List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the output columns for the given smart query."
			End Get
		End Property

		''' <summary>
		''' Constant record type for the spec, unrelated to the fetch itself.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Smart Query"
			End Get
		End Property
	End Class
End Namespace
