' Defines a workflow activity for editing which month ends the fiscal year. ExecuteDataFormLoad
' fetches a record's form data through the web API client, and AssignValuesToFormData copies the
' single workflow argument onto that data object when it is bound. The base EditForm type decides
' when these two overrides run and what becomes of the data afterwards. This class supplies only
' the load call, the field copy and fixed catalog text.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Composition
Imports System.Workflow.Activities
Imports System.Workflow.Runtime
Imports System.Workflow.ComponentModel
Imports System.Workflow.ComponentModel.Design
Imports System.Workflow.ComponentModel.Compiler
Imports System.ComponentModel.Composition.Hosting
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.InstallationInfo
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FiscalYearFinalMonthEditForm")> _
	Public NotInheritable Class FiscalYearFinalMonthEditForm
		Inherits EditForm(Of WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)

		''' <summary>
		''' This input is optional because it is copied only when bound; leaving it empty keeps
		''' whatever month fd already holds.
		''' </summary>
		Public Property FISCALYEARFINALMONTH As InArgument(Of WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES)

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)
			' Expression is Nothing when the argument was never bound, and skipping then leaves
			' fd's field untouched instead of writing a value nobody supplied.
			If Me.FISCALYEARFINALMONTH.Expression IsNot Nothing Then
				fd.FISCALYEARFINALMONTH = Me.FISCALYEARFINALMONTH.Get(context)
			End If
		End Sub

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Fiscal Year Final Month Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to edit which month is the final month of the fiscal year."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Installation info"
			End Get
		End Property

		''' <summary>
		''' Ignores context and passes provider and recordId straight to the client-side LoadData of
		''' the same-named form type, which is a different type from this activity. Its result, or
		''' any exception, goes back to the base unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData
			Return WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditForm.LoadData(provider, recordId)
		End Function

	End Class

End Namespace
