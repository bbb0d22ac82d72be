' Writes FUNCTIONALAREASPECXML into existing functional area form data, with no load or save. It
' applies the same bound-argument rule as FunctionalAreaAddForm.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea

Namespace AddForms.FunctionalArea

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FunctionalAreaAddForm (Assign Values)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FunctionalAreaAddFormAssignValues
        Inherits FormDataAssignValues(Of FunctionalAreaAddFormData)

        Public Property FUNCTIONALAREASPECXML() As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As FunctionalAreaAddFormData)
            ' Without a bound expression the field is left exactly as it was.
            If FUNCTIONALAREASPECXML.Expression IsNot Nothing Then
                fd.FUNCTIONALAREASPECXML = FUNCTIONALAREASPECXML.Get(context)
            End If
        End Sub
    End Class

End Namespace
