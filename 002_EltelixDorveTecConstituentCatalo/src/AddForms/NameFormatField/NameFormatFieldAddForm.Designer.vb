Option Strict On
Option Explicit On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatField
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFieldAddForm")> _
Public NotInheritable Class NameFormatFieldAddForm
	Inherits AddForm(Of WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

#Region " Inputs/Outputs "

	Public Property DISPLAY As InArgument(Of String)

#End Region

	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

		Dim arg As Activity = Nothing
		Dim val As Object

		arg = DISPLAY.Expression
		If arg IsNot Nothing Then val = DISPLAY.Get(context) : fd.DISPLAY = CType(val, String)

	End Sub

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData

		Dim val As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData = WebApiClient.AddForms.NameFormatField.NameFormatFieldAddForm.LoadData(provider)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Name Format Field Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "Used for adding a new Name Format Field"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Name Format Field"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return ""
		End Get
	End Property

End Class
End Namespace
