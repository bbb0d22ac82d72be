' Workflow activity for Batch Design Edit Form 2 that pairs a load by record ID through the web
' service provider with in-place assignment of four workflow arguments onto
' BatchDesignEditForm2Data. It matches the first form's activity but uses the Form 2 data type and
' client LoadData.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchDesign
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm2")> _
	Public NotInheritable Class BatchDesignEditForm2
		Inherits EditForm(Of BatchDesignEditForm2Data)

		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property BATCHWORKFLOWID As InArgument(Of Guid?)
		Public Property BATCHFIELDS As InArgument(Of String)

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' BatchDesignEditForm2Load and BatchDesignEditForm2Save return the same name,
				' description and record type text. Changing this text here leaves those
				' activities out of step unless they are changed too.
				Return "Batch Design Edit Form 2"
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

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditForm2Data
			' This method calls the Form 2 client LoadData, not the first form's. The record ID is
			' passed unchecked, and the result is returned unaltered.
			Dim fd As BatchDesignEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign.BatchDesignEditForm2.LoadData(provider, recordId)
			Return fd
		End Function

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditForm2Data)
			' Each field changes only when its argument has an expression bound. An unbound
			' argument leaves the field as it was loaded or as it was set by an earlier step.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If

			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If

			If Me.BATCHWORKFLOWID.Expression IsNot Nothing Then
				' A bound expression that evaluates to Nothing clears the workflow ID rather than
				' skipping it.
				fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
			End If

			If Me.BATCHFIELDS.Expression IsNot Nothing Then
				fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			End If

		End Sub
	End Class

End Namespace
