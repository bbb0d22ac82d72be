' Wraps the constituent merge configuration edit form as a workflow activity. ExecuteDataFormLoad
' obtains the record's form data from the web API client. AssignValuesToFormData overlays the four
' bound arguments onto a form data object, skipping any argument left unbound. The same arguments
' and copy steps appear in the assign values activity for this form. The name, description and
' record type strings also appear in its load and save activities.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMergeConfiguration

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditForm">ConstituentMergeConfigurationEditForm</see>
	''' activity that inherits from <see cref="EditForm">EditForm</see>.
	''' </summary><remarks>
	'''This form is used to edit an existing configuration for the constituent merge process.
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeConfigurationEditForm")> _
	Public NotInheritable Class ConstituentMergeConfigurationEditForm
		Inherits EditForm(Of ConstituentMergeConfigurationEditFormData)

		#Region "Method Overrides"

		''' <summary>
		''' Each copy runs only when the argument has an Expression, so unbound fields keep their
		''' existing formData values. For example, MERGETASKS bound to an expression that yields
		''' Nothing clears the stored Guid, while an unbound MERGETASKS leaves it as it was.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal formData As ConstituentMergeConfigurationEditFormData)

			If Me.MERGETASKS.Expression IsNot Nothing Then formData.MERGETASKS = Me.MERGETASKS.Get(context)
			If Me.NAME.Expression IsNot Nothing Then formData.NAME = Me.NAME.Get(context)
			If Me.DESCRIPTION.Expression IsNot Nothing Then formData.DESCRIPTION = Me.DESCRIPTION.Get(context)
			If Me.CONFIGURATION.Expression IsNot Nothing Then formData.CONFIGURATION = Me.CONFIGURATION.Get(context)

		End Sub

		#End Region

		#Region "Loads data via web services."

		''' <summary>
		''' Override default behavior to provide data form load functionality.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeConfigurationEditFormData
			' Global makes the lookup start at the root namespace, so the call reaches the web API
			' client's LoadData and not this same-named activity class.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditForm.LoadData(provider, recordId)
		End Function


		#End Region

		#Region "Argument properties"

		''' <summary>
		''' MERGETASKS is a nullable Guid, so a bound expression can also store Nothing. The other
		''' three arguments are plain strings.
		''' </summary>
		Public Property MERGETASKS As InArgument(Of Nullable(Of Guid))
		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property CONFIGURATION As InArgument(Of String)

		#End Region

		#Region "CatalogSpec"

		''' <summary>
		''' These three catalog strings are repeated word for word in the load and save activities
		''' for this form. Changing one here alone makes their catalog entries differ.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Merge Configuration Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit an existing configuration for the constituent merge process"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Merge Configuration"
			End Get
		End Property

		#End Region

	End Class

End Namespace
