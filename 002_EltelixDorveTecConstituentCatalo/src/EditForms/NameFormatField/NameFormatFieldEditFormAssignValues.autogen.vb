' Workflow activity that sets only the DISPLAY text of the NameFormatFieldEditFormData passed to
' it, leaving every other field as it was.
Option Strict Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.NameFormatField

Namespace EditForms.NameFormatField
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "NameFormatFieldEditForm (Assign Values)")> _
  Public NotInheritable Class NameFormatFieldEditFormAssignValues
    Inherits FormDataAssignValues(Of NameFormatFieldEditFormData)

    Public Property DISPLAY As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As NameFormatFieldEditFormData)
        ' If DISPLAY is unbound, the field keeps its value. A bound expression that evaluates to
        ' Nothing sets it to Nothing.
        If (Not (Me.DISPLAY.Expression) is Nothing) 
            fd.DISPLAY = Me.DISPLAY.Get(context)

        End If

    End Sub

  End Class
End Namespace
