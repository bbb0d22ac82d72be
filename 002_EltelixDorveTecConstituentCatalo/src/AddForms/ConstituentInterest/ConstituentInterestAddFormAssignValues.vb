' Activity that writes bound argument values into an existing constituent interest form data
' object, without loading it first. It follows the same per-field rule as the full add form: a
' field changes only when its argument has an expression, so both activities treat unbound fields
' the same way.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentInterest
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInterestAddForm (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentInterestAddFormAssignValues

    Inherits FormDataAssignValues(Of ConstituentInterestAddFormData)

    ''' <summary>
    ''' When this is left unbound, the interest code on the form data stays as it was.
    ''' </summary>
    Public Property CONSTITUENTINTERESTCODEID As InArgument(Of Guid?)

    Public Property NOTE As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest.ConstituentInterestAddFormData)
      If Not Me.CONSTITUENTINTERESTCODEID.Expression Is Nothing Then fd.CONSTITUENTINTERESTCODEID = Me.CONSTITUENTINTERESTCODEID.Get(context)
      If Not Me.NOTE.Expression Is Nothing Then fd.NOTE = Me.NOTE.Get(context)
    End Sub

  End Class

End Namespace
