Option Strict On
Option Explicit On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormatField
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NameFormatFieldAddForm (Assign Values)")> _
Public NotInheritable Class NameFormatFieldAddFormAssignValues
	Inherits FormDataAssignValues(Of WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

#Region " Inputs/Outputs "

	Public Property DISPLAY As InArgument(Of String)

#End Region

	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.NameFormatField.NameFormatFieldAddFormData)

		Dim arg As Activity = Nothing
		Dim val As Object

		arg = DISPLAY.Expression
		If arg IsNot Nothing Then val = DISPLAY.Get(context) : fd.DISPLAY = CType(val, String)

	End Sub

End Class
End Namespace
