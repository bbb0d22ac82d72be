' Loads the parameters defined for one smart field, as a workflow activity keyed by the smart
' field's record id. On each run GetDataListRows evaluates ContextRecordId and passes it with the
' provider to SmartFieldParametersList.GetRows, returning the resulting
' SmartFieldParametersListRow array unchanged. Fixed strings describe the spec.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SmartField
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SmartField
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartFieldParametersList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class SmartFieldParametersListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SmartFieldParametersListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' No transformation occurs between the GetRows call and the return. Any change to row
		''' content or ordering belongs in SmartFieldParametersList, not here.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SmartFieldParametersListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SmartFieldParametersListRow() = SmartFieldParametersList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Field Parameters List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the parameters defined for the given smart field."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Record type Smart Field. It is only reported by the override and does not change
				' how rows are fetched.
				Return "Smart Field"
			End Get
		End Property
	End Class
End Namespace
