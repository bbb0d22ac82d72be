' Loads the parameters defined for one simple data list. GetDataListRows reads the ContextRecordId
' argument from the activity context, calls SimpleDataListParametersList.GetRows with that id and
' the given provider, and returns the parameter rows directly. The name, description and
' record-type overrides return fixed strings and do not influence loading.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SimpleDataList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SimpleDataList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SimpleDataListParametersList (Load)")> _
	Public NotInheritable Class SimpleDataListParametersListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SimpleDataListParametersListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' The provider comes from the caller and is only passed through. This method neither
		''' creates nor disposes it.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SimpleDataListParametersListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SimpleDataListParametersListRow() = SimpleDataListParametersList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Simple Data List Parameters List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the parameters defined for the given simple data list."
			End Get
		End Property

		''' <summary>
		''' Matches the record type of the other simple-data-list loaders shown, so each takes the
		''' same kind of id.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Simple Data List"
			End Get
		End Property
	End Class
End Namespace
