' Defines two workflow activities for the form that edits the final month of the fiscal year on
' the installation info record. The Load activity gets its data object from the web API client's
' static LoadData, using the provider and record ID. The Save activity is typed on the same
' FiscalYearFinalMonthEditFormData class, and its behaviour comes from EditFormSave. No activity
' that assigns values is declared for this form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.WebAPI
Imports sa = System.Activities
Imports vb = Microsoft.VisualBasic
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.InstallationInfo


Namespace EditForms.InstallationInfo

	''' <summary>
	''' Declares nothing but the three catalog strings; everything else is inherited from
	''' EditFormSave for FiscalYearFinalMonthEditFormData.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FiscalYearFinalMonthEditForm (Save)"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
	Public NotInheritable Class FiscalYearFinalMonthEditFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Fiscal Year Final Month Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit which month is the final month of the fiscal year."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Installation info"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Load activity whose fixed catalog name, description and record type match the Save activity
	''' above.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FiscalYearFinalMonthEditForm (Load)")>  _
	Public NotInheritable Class FiscalYearFinalMonthEditFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As sa.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData
			' Hands the provider and record ID to the client's LoadData and returns its result
			' unchanged; the context parameter comes from the System.Activities alias sa imported
			' above.
			Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Fiscal Year Final Month Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit which month is the final month of the fiscal year."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Installation info"
			End Get
		End Property
	End Class
End Namespace
