' Loads condition setting globals data as a workflow activity. The ViewFormLoad base invokes
' ExecuteDataFormLoad with a provider and record ID. That method delegates to
' ConditionSettingGlobalsViewForm.LoadData and returns the result directly. The catalog properties
' are read-only constants describing the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ConditionSetting
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConditionSetting
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConditionSettingGlobalsViewForm (Load)")> _
	Public NotInheritable Class ConditionSettingGlobalsViewFormLoad
		Inherits ViewFormLoad(Of ConditionSettingGlobalsViewFormData)

		''' <summary>
		''' The ID is forwarded unmodified, and the return value is LoadData's own. An exception
		''' from the web call is not handled here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConditionSettingGlobalsViewFormData
			Dim result As ConditionSettingGlobalsViewFormData
			result = ConditionSettingGlobalsViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Condition Setting Globals View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns information about the given condition setting"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Constant record type for condition settings.
				Return "Condition Setting"
			End Get
		End Property
	End Class
End Namespace
