' Wraps the constituent media link edit form as a workflow activity. ExecuteDataFormLoad fetches
' the current form data for a record ID through the web API client. AssignValuesToFormData then
' lays the workflow's bound arguments over a form data object. The five InArgument properties are
' the inputs set in the designer, and the CatalogSpec properties return fixed catalog text.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMediaLink

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink.ConstituentMediaLinkEditForm">ConstituentMediaLinkEditForm</see>
	''' activity that inherits from <see cref="EditForm">EditForm</see>.
	''' </summary><remarks>
	'''This form is used for editing a given constituent media link.
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMediaLinkEditForm")> _
	Public NotInheritable Class ConstituentMediaLinkEditForm
		Inherits EditForm(Of ConstituentMediaLinkEditFormData)

		#Region "Method Overrides"

		''' <summary>
		''' Copies only the arguments whose Expression is set. A field the workflow leaves unbound
		''' keeps whatever formData already holds, and a bound one overwrites it. For example,
		''' DATEENTERED bound to an expression that yields Nothing sets formData.DATEENTERED to
		''' Nothing, while leaving it unbound keeps the existing date.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal formData As ConstituentMediaLinkEditFormData)

			If Me.TITLE.Expression IsNot Nothing Then formData.TITLE = Me.TITLE.Get(context)
			If Me.DATEENTERED.Expression IsNot Nothing Then formData.DATEENTERED = Me.DATEENTERED.Get(context)
			If Me.MEDIAURL.Expression IsNot Nothing Then formData.MEDIAURL = Me.MEDIAURL.Get(context)
			If Me.AUTHORID.Expression IsNot Nothing Then formData.AUTHORID = Me.AUTHORID.Get(context)
			If Me.MEDIALINKTYPECODEID.Expression IsNot Nothing Then formData.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)

		End Sub

		#End Region

		#Region "Loads data via web services."

		''' <summary>
		''' Override default behavior to provide data form load functionality.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMediaLinkEditFormData
			' Global anchors the name at the root namespace, so it resolves to the web API client
			' class rather than to this activity class, which has the same name. The recordId is
			' passed through unchanged.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMediaLink.ConstituentMediaLinkEditForm.LoadData(provider, recordId)
		End Function


		#End Region

		#Region "Argument properties"

		''' <summary>
		''' Each argument maps to the formData property of the same name. Adding a field takes both
		''' a property here and a guarded copy line in AssignValuesToFormData.
		''' </summary>
		Public Property TITLE As InArgument(Of String)
		Public Property DATEENTERED As InArgument(Of Nullable(Of Date))
		Public Property MEDIAURL As InArgument(Of String)
		Public Property AUTHORID As InArgument(Of Nullable(Of Guid))
		Public Property MEDIALINKTYPECODEID As InArgument(Of Nullable(Of Guid))

		#End Region

		#Region "CatalogSpec"

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Media Link Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given constituent media link."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Media Link"
			End Get
		End Property

		#End Region

	End Class

End Namespace
