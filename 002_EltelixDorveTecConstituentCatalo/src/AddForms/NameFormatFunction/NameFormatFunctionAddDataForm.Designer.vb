Option Strict On
Option Explicit On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatFunction
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "NameFormatFunctionAddDataForm")> _
Public NotInheritable Class NameFormatFunctionAddDataForm
	Inherits AddForm(Of WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData)

#Region " Inputs/Outputs "

	Public Property NAMEEXAMPLE As InArgument(Of String)

	Public Property ISJOINTFUNCTION As InArgument(Of System.Nullable(Of Boolean))

#End Region

	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData)

		Dim arg As Activity = Nothing
		Dim val As Object

		arg = NAMEEXAMPLE.Expression
		If arg IsNot Nothing Then val = NAMEEXAMPLE.Get(context) : fd.NAMEEXAMPLE = CType(val, String)
		arg = ISJOINTFUNCTION.Expression
		If arg IsNot Nothing Then val = ISJOINTFUNCTION.Get(context) : fd.ISJOINTFUNCTION = CType(val, System.Nullable(Of Boolean))

	End Sub

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData

		Dim val As WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData = WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataForm.LoadData(provider)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Name Format Function Add Data Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "This form is used to add user defined name formats"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Name Format Function"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return ""
		End Get
	End Property

End Class
End Namespace
