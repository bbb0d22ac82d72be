Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess
	''' <summary>
	''' This form is for editing a correspondence process parameter set immediately before the process is started.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondencePreprocessEditForm3 (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
	<Designer(GetType(EditFormLoadDesigner))>
	Public NotInheritable Class CorrespondencePreprocessEditForm3Load
		Inherits EditFormLoad(Of CorrespondencePreprocessEditForm3Data)

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditForm3Data
			Dim fd As CorrespondencePreprocessEditForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3.LoadData(provider, recordId)

			Return fd
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Correspondence Preprocess Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is for editing a correspondence process parameter set immediately before the process is started."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Correspondence Process"
			End Get
		End Property
	End Class
End Namespace
