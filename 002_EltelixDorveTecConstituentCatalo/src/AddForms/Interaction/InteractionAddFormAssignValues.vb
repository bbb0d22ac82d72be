' Copies workflow argument values into an InteractionAddFormData object, the same form data type
' that InteractionAddForm loads and fills. The seven arguments and the assignment rule are
' identical to those in InteractionAddForm. This class defines no load step or catalog spec
' strings, and the FormDataAssignValues base class handles the form data before and after the
' assignment.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.Interaction

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.DocumentationRules", "SA1600")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionAddForm (Assign Values)")> _
Public NotInheritable Class InteractionAddFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.AddForms.Interaction.InteractionAddFormData)

    ''' <summary>
    ''' Types match the fields of InteractionAddFormData, including the nested STATUSCODEVALUES
    ''' enum, so Get results are stored without conversion.
    ''' </summary>
    Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property OBJECTIVE As InArgument(Of String)
    Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ACTUALDATE As InArgument(Of System.Nullable(Of Date))
    Public Property STATUSCODE As InArgument(Of WebApiClient.AddForms.Interaction.InteractionAddFormData.STATUSCODEVALUES)
    Public Property COMMENT As InArgument(Of String)

    ''' <summary>
    ''' sets fd fields from the current values of activity arguments
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.AddForms.Interaction.InteractionAddFormData)
        ' Only bound arguments write their field. A bound OBJECTIVE that evaluates to Nothing
        ' clears the loaded objective, while an unbound one keeps it.
        If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
        If Me.OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
        If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
        If Me.EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
        If Me.ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
        If Me.STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = Me.STATUSCODE.Get(context)
        If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
    End Sub

End Class
End Namespace
