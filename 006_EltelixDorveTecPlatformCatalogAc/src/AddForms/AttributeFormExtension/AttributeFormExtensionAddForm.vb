' Defines one workflow activity that both loads and fills the attribute form extension add form.
' ExecuteDataFormLoad gets a new AttributeFormExtensionAddFormData from the web API client, using
' only the service provider. AssignValuesToFormData copies the three bound in-arguments onto a
' form data object, and the AddForm base class decides when each override runs. The CatalogSpec
' properties return fixed strings that describe the catalog spec.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeFormExtension
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.AttributeFormExtension
	<Designer(GetType(AddFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeFormExtensionAddForm"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AttributeFormExtensionAddForm
		Inherits AddForm(Of AttributeFormExtensionAddFormData)


		''' <summary>
		''' Each in-argument is optional in the designer. An argument left without an expression is
		''' skipped in AssignValuesToFormData, so the matching form field keeps whatever value it
		''' already held.
		''' </summary>
		Public Property EXTENDEDDATAFORMINSTANCEID As InArgument(Of Nullable(Of Guid))

		Public Property TABCAPTION As InArgument(Of String)

		Public Property RENDERSTYLE As InArgument(Of AttributeFormExtensionAddFormData.RENDERSTYLEVALUES)

		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AttributeFormExtensionAddFormData)
			If Me.EXTENDEDDATAFORMINSTANCEID.Expression IsNot Nothing Then
				fd.EXTENDEDDATAFORMINSTANCEID = Me.EXTENDEDDATAFORMINSTANCEID.Get(context)
			End If
			If Me.TABCAPTION.Expression IsNot Nothing Then
				fd.TABCAPTION = Me.TABCAPTION.Get(context)
			End If
			If Me.RENDERSTYLE.Expression IsNot Nothing Then
				fd.RENDERSTYLE = Me.RENDERSTYLE.Get(context)
			End If
		End Sub

		''' <summary>
		''' The workflow context and contextRecordId go unused, so the loaded data depends on the
		''' provider alone. The Global prefix reaches the client class, which this activity's own
		''' class name would otherwise shadow inside this namespace.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AttributeFormExtensionAddFormData

			Dim form As AttributeFormExtensionAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeFormExtension.AttributeFormExtensionAddForm.LoadData(provider)
			Return form
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Attribute Form Extension Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds the specified attribute categories to a data form."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Attribute Form Extension"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
