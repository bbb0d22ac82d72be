' Fetches the data forms that use a given simple data list. GetDataListRows evaluates
' ContextRecordId in the current CodeActivityContext and forwards it with the provider to
' SimpleDataListDataFormReferencesList.GetRows, returning its
' SimpleDataListDataFormReferencesListRow array untouched. Three read-only overrides describe the
' spec with fixed text and the record type Simple Data List.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SimpleDataList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SimpleDataList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SimpleDataListDataFormReferencesList (Load)")> _
	Public NotInheritable Class SimpleDataListDataFormReferencesListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SimpleDataListDataFormReferencesListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' Every call evaluates the argument again, so an id bound to a changing workflow variable
		''' yields the references for that variable's current value at each run.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SimpleDataListDataFormReferencesListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SimpleDataListDataFormReferencesListRow() = SimpleDataListDataFormReferencesList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Simple Data List Data Form References List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the data forms that use the given simple data list."
			End Get
		End Property

		''' <summary>
		''' Names the kind of record the id refers to. GetDataListRows itself never reads this
		''' value.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Simple Data List"
			End Get
		End Property
	End Class
End Namespace
