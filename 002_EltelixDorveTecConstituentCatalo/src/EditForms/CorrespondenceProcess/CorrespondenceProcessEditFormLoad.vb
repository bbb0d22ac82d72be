' Workflow activity that loads the existing data of a correspondence process edit form for a
' record. The loading behaviour is supplied by EditFormLoad(Of CorrespondenceProcessEditFormData).
' This class adds the data fetch and the catalog metadata strings.
Imports System.ComponentModel
Imports System.Activities
Imports System.Activities.Validation
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceProcessEditForm (Load)")>
<Designer(GetType(EditFormLoadDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class CorrespondenceProcessEditFormLoad
	Inherits EditFormLoad(Of CorrespondenceProcessEditFormData)

	''' <summary>
	''' Delegates to LoadData on the web API client class of the same simple name, qualified from
	''' Global so the name does not bind to this activity. The result is the same
	''' CorrespondenceProcessEditFormData type that the matching Save activity works on.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditFormData
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm.LoadData(provider, recordId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Correspondence Process Edit Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Form for editing a new correspondence parameter set."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Correspondence Process"
		End Get
	End Property

End Class

End Namespace
