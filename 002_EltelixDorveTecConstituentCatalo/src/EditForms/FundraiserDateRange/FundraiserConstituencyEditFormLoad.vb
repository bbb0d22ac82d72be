' Workflow activity that loads the fundraiser constituency edit form data for one record through
' the web service client, and publishes fixed catalog name, description and record-type strings
' describing that form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.FundraiserDateRange
    
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FundraiserConstituencyEditForm (Load)")>  _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>  _
	Public NotInheritable Class FundraiserConstituencyEditFormLoad
		Inherits EditFormLoad(Of FundraiserConstituencyEditFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As FundraiserConstituencyEditFormData
			' Loading is delegated entirely to the client's LoadData, which is given the provider
			' and the record id, and its result is returned unchanged without any checks.
			Dim fd As FundraiserConstituencyEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange.FundraiserConstituencyEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Fundraiser Constituency Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit a fundraiser constituency" &
					" of a constituent."
			End Get
		End Property
		
		''' <summary>
		''' The record type names the fundraiser date range, not the constituent, so the loaded
		''' record id identifies that range.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Fundraiser Date Range"
			End Get
		End Property
	End Class
End Namespace
