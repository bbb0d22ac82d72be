' Workflow activity that loads the edit-form data for one constituent batch row. Its
' ExecuteDataFormLoad override, a hook of EditFormLoad, passes the web service provider and the
' record ID straight to the web API client form's shared LoadData and returns the resulting
' ConstituentBatchRowEditForm3Data. The three catalog spec properties return fixed strings.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
ComponentModel.Designer(GetType(EditFormLoadDesigner)), _
ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm3 (Load)")>
Public NotInheritable Class ConstituentBatchRowEditForm3Load
	Inherits EditFormLoad(Of ConstituentBatchRowEditForm3Data)

	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm3Data
		' The fully qualified name points at the client form class in the WebApiClient namespace.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm3.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' These catalog values match the Save activity's word for word, so the two activities describe
	''' one spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Batch Row Edit Form 3"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Edit Dataform template for Constituent batch records."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent Batch Row"
		End Get
	End Property

End Class
End Namespace
