' Wraps the batch field options form as a workflow activity. ExecuteDataFormLoad fetches a
' record's BatchFieldOptionsEditFormData through the web API client. AssignValuesToFormData
' overwrites only those of BATCHFIELDS and CREATECUSTOMBATCH whose arguments are bound. The
' catalog properties return fixed strings that match the Load and Save activities for the same
' form.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

	''' <summary>
	''' This faux activity is used to create an edit-mode data form.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchFieldOptionsEditForm")> _
	Public NotInheritable Class BatchFieldOptionsEditForm
		Inherits EditForm(Of BatchFieldOptionsEditFormData)
		Public Overloads Property BATCHFIELDS As InArgument(Of String)
		Public Overloads Property CREATECUSTOMBATCH As InArgument(Of System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' A bound argument that evaluates to Nothing still overwrites the field, so binding
		''' CREATECUSTOMBATCH to Nothing clears a loaded True, while leaving it unbound keeps True.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchFieldOptionsEditFormData)
			If Not (Me.BATCHFIELDS.Expression Is Nothing) Then fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			If Not (Me.CREATECUSTOMBATCH.Expression Is Nothing) Then fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
		End Sub

		''' <summary>
		''' Fully qualified because, here, the bare name BatchFieldOptionsEditForm would mean this
		''' activity class and not the client class that owns LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchFieldOptionsEditFormData
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Field Options Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the fields and defaults for a batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class

End Namespace
