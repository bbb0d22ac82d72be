' Loads the current edit form data for one correspondence process record through the web service
' provider. ExecuteDataFormLoad passes the given record ID to the client's LoadData and returns
' that result unchanged. The three catalog properties give fixed text describing the spec to the
' workflow designer.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CorrespondenceProcess
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceProcessEditForm2 (Load)")>
	<Designer(GetType(EditFormLoadDesigner))>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
	Public NotInheritable Class CorrespondenceProcessEditForm2Load
		Inherits EditFormLoad(Of CorrespondenceProcessEditForm2Data)

		''' <summary>
		''' The provider and recordId are passed straight to LoadData. Nothing here checks for an
		''' empty ID or handles a failed load.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondenceProcessEditForm2Data
			Dim data As CorrespondenceProcessEditForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondenceProcessEditForm2.LoadData(provider, recordId)
			Return data
		End Function

		''' <summary>
		''' These values are constant strings, so every instance reports the same spec name,
		''' description and record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Correspondence Process Edit Form 2"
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
