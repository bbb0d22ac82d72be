#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode

#End Region

Namespace AddForms.ConstituentInactivityReasonCode
    ''' <summary>
    ''' The assign values activity for the constituent inactivity reason code add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInactivityReasonCodeAddForm (Assign Values)")> _
    Public NotInheritable Class ConstituentInactivityReasonCodeAddFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentInactivityReasonCodeAddFormData)

#Region "Input Parameters"
        ''' <summary> The code. </summary>
        Public Property CODE As InArgument(Of String)

        ''' <summary> The description. </summary>
        Public Property DESCRIPTION As InArgument(Of String)

#End Region

#Region "AddForm Overrides"
        ''' <summary>
        ''' Assign the formdata to the activity parameters
        ''' </summary>
        ''' <param name="context">The code activity context.</param>
        ''' <param name="fd">The form data.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInactivityReasonCodeAddFormData)
            ' CODE is copied only when the argument is bound. An unbound one keeps what fd holds,
            ' while a bound one that evaluates to Nothing overwrites it with Nothing.
            If CODE.Expression IsNot Nothing Then fd.CODE = CODE.Get(context)
            ' DESCRIPTION follows the same rule. Keep these two lines in step with
            ' ConstituentInactivityReasonCodeAddForm.
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        End Sub

#End Region

    End Class

End Namespace
