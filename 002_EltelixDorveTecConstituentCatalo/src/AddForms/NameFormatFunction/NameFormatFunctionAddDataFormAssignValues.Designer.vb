Option Strict On
Option Explicit On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatFunction
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NameFormatFunctionAddDataForm (Assign Values)")> _
Public NotInheritable Class NameFormatFunctionAddDataFormAssignValues
	Inherits FormDataAssignValues(Of WebApiClient.AddForms.NameFormatFunction.NameFormatFunctionAddDataFormData)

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

End Class
End Namespace
