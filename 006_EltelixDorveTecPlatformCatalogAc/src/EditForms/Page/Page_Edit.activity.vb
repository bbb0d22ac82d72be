' Wraps the page properties edit form as a Save activity and a Load activity over
' PageEditFormData. Load fetches the data by record id through the web API client's shared
' LoadData. Save supplies only catalog metadata and leaves the save to EditFormSave. Neither class
' declares input arguments, so nothing here changes field values between loading and saving.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Page


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageEditForm (Save)")> _
	Public NotInheritable Class PageEditFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageEditFormData)

		''' <summary>
		''' Both classes return the same catalog name, description and record type, so they describe
		''' one spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits page properties."
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class


	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageEditForm (Load)")> _
	Public NotInheritable Class PageEditFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageEditFormData)

		''' <summary>
		''' The call is fully qualified so that it binds to the web API client's PageEditForm and
		''' its LoadData, whatever other types named PageEditForm are in scope.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageEditFormData
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageEditForm.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Page Edit Form"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edits page properties."
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Page"
			End Get
		End Property

	End Class

End Namespace
