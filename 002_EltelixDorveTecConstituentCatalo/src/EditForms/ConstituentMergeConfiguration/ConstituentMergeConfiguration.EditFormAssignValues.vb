' A workflow activity that only overlays values onto a ConstituentMergeConfigurationEditFormData
' object; it neither loads nor saves. Its four arguments and guarded copy lines repeat those of
' the merge configuration edit form activity. A field added to one has to be added to the other to
' keep them alike.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMergeConfiguration

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditFormData">ConstituentMergeConfigurationEditFormData</see>
	''' activity that inherits from <see cref="FormDataAssignValues(Of FormData)">FormDataAssignValues(Of ConstituentMergeConfigurationEditFormData)</see>.
	''' </summary>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeConfigurationEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentMergeConfigurationEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentMergeConfigurationEditFormData)

		#Region "Method Overrides"

		''' <summary>
		''' Arguments with no bound Expression are skipped, so formData keeps its prior values for
		''' them. A bound argument always replaces the value. For example, MERGETASKS bound to
		''' Nothing clears the stored Guid.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal formData As ConstituentMergeConfigurationEditFormData)

			If Me.MERGETASKS.Expression IsNot Nothing Then formData.MERGETASKS = Me.MERGETASKS.Get(context)
			If Me.NAME.Expression IsNot Nothing Then formData.NAME = Me.NAME.Get(context)
			If Me.DESCRIPTION.Expression IsNot Nothing Then formData.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Me.CONFIGURATION.Expression IsNot Nothing Then formData.CONFIGURATION = Me.CONFIGURATION.Get(context)

		End Sub

		#End Region

		#Region "Argument properties"

		Public Property MERGETASKS As InArgument(Of Nullable(Of Guid))
		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property CONFIGURATION As InArgument(Of String)

		#End Region

	End Class

End Namespace
