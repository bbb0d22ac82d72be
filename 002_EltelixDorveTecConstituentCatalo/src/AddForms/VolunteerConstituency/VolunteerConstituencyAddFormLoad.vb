' Workflow activity that only loads volunteer constituency add form data for the record named by
' contextRecordId. It declares none of the date arguments; the separate assign-values activity
' holds those. Its load call and catalog strings match the full volunteer add form activity, so
' both refer to the same catalog form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.VolunteerConstituency
Imports Eltelix.DorveTec.Application
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.VolunteerConstituency

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "VolunteerConstituencyAddForm (Load)")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> Public NotInheritable Class VolunteerConstituencyAddFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of VolunteerConstituencyAddFormData)

		Protected Overrides Function ExecuteDataFormLoad(ByVal context as System.Activities.CodeActivityContext, ByVal provider as DorveTecWebServiceProvider, ByVal contextRecordId as String) as VolunteerConstituencyAddFormData
			' contextRecordId is passed as received to the web API client. The Global prefix is
			' needed because this namespace holds a VolunteerConstituencyAddForm activity, and the
			' bare name would resolve to that activity instead of the client class.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.VolunteerConstituency.VolunteerConstituencyAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Volunteer Constituency Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a volunteer constituency to a constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Volunteer Constituency"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
