' Workflow activity for the batch design edit form: ExecuteDataFormLoad fetches the form data for
' a record ID through the web service provider, and AssignValuesToFormData edits a data object in
' place from four workflow arguments. The three catalog properties return fixed identifying text.
' ExecuteDataFormLoad and AssignValuesToFormData share no state; they meet only through the data
' object.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchDesign
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm")> _
	Public NotInheritable Class BatchDesignEditForm
		Inherits EditForm(Of BatchDesignEditFormData)

		''' <summary>
		''' Each argument that has no expression bound in the designer is skipped. Its field then
		''' keeps the value it already had rather than being set to Nothing.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property BATCHWORKFLOWID As InArgument(Of Guid?)
		Public Property BATCHFIELDS As InArgument(Of String)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Design Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit dataform template for adding Batch Templates"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Design"
			End Get
		End Property

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditFormData
			' The provider and record ID go straight to the client's shared LoadData. Nothing is
			' checked here, so an empty or unknown ID reaches LoadData as given, and its result is
			' returned unaltered.
			Dim fd As BatchDesignEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign.BatchDesignEditForm.LoadData(provider, recordId)
			Return fd
		End Function

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditFormData)
			' Only bound arguments are read. For example, binding just NAME to "Batch A" sets
			' fd.NAME to "Batch A" and leaves DESCRIPTION, BATCHWORKFLOWID and BATCHFIELDS as they
			' were.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If

			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If

			If Me.BATCHWORKFLOWID.Expression IsNot Nothing Then
				' A bound expression that yields Nothing clears the workflow ID, because the
				' nullable Guid is copied as is.
				fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
			End If

			If Me.BATCHFIELDS.Expression IsNot Nothing Then
				fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			End If

		End Sub
	End Class

End Namespace
