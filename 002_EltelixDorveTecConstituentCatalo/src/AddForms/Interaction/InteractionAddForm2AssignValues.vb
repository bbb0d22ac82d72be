' Copies workflow argument values into an InteractionAddForm2Data object, the form data type
' shared with the InteractionAddForm2Load and InteractionAddForm2Save activities. Each of the
' seventeen arguments pairs with the same-named field. AssignValuesToFormData writes a field only
' when its argument has an expression. How the form data object reaches this activity, and where
' it goes next, is handled by the FormDataAssignValues base class.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.Interaction

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.DocumentationRules", "SA1600")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionAddForm2 (Assign Values)")> _
Public NotInheritable Class InteractionAddForm2AssignValues
    Inherits FormDataAssignValues(Of WebApiClient.AddForms.Interaction.InteractionAddForm2Data)

    ''' <summary>
    ''' The first seven arguments match InteractionAddFormAssignValues, except that STATUSCODE uses
    ''' the enum nested in InteractionAddForm2Data rather than the one in InteractionAddFormData.
    ''' </summary>
    Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property OBJECTIVE As InArgument(Of String)
    Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ACTUALDATE As InArgument(Of System.Nullable(Of Date))
    Public Property STATUSCODE As InArgument(Of WebApiClient.AddForms.Interaction.InteractionAddForm2Data.STATUSCODEVALUES)
    Public Property COMMENT As InArgument(Of String)
    Public Property EVENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SELECTEDCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Start and end times are HourMinute values kept apart from the EXPECTEDDATE and ACTUALDATE
    ''' dates, so setting a date argument leaves any loaded time unchanged.
    ''' </summary>
    Public Property EXPECTEDSTARTTIME As InArgument(Of HourMinute)
    Public Property EXPECTEDENDTIME As InArgument(Of HourMinute)
    ''' <summary>
    ''' ISALLDAYEVENT is a nullable Boolean, so a bound expression can write Nothing to the field as
    ''' well as True or False.
    ''' </summary>
    Public Property ISALLDAYEVENT As InArgument(Of System.Nullable(Of Boolean))
    Public Property TIMEZONEENTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ACTUALSTARTTIME As InArgument(Of HourMinute)
    Public Property ACTUALENDTIME As InArgument(Of HourMinute)

    ''' <summary>
    ''' sets fd fields from the current values of activity arguments
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.AddForms.Interaction.InteractionAddForm2Data)
        ' Every argument property must hold an InArgument object, because Expression is read on
        ' each one directly. Unbound arguments keep whatever the form data already had.
        If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
        If Me.OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
        If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
        If Me.EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
        If Me.ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
        If Me.STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = Me.STATUSCODE.Get(context)
        If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
        If Me.EVENTID.Expression IsNot Nothing Then fd.EVENTID = Me.EVENTID.Get(context)
        If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
        If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
        If Me.SELECTEDCONSTITUENTID.Expression IsNot Nothing Then fd.SELECTEDCONSTITUENTID = Me.SELECTEDCONSTITUENTID.Get(context)
        ' Each time is copied on its own, so binding only EXPECTEDSTARTTIME changes that field and
        ' leaves EXPECTEDENDTIME and ISALLDAYEVENT as they were.
        If Me.EXPECTEDSTARTTIME.Expression IsNot Nothing Then fd.EXPECTEDSTARTTIME = Me.EXPECTEDSTARTTIME.Get(context)
        If Me.EXPECTEDENDTIME.Expression IsNot Nothing Then fd.EXPECTEDENDTIME = Me.EXPECTEDENDTIME.Get(context)
        If Me.ISALLDAYEVENT.Expression IsNot Nothing Then fd.ISALLDAYEVENT = Me.ISALLDAYEVENT.Get(context)
        If Me.TIMEZONEENTRYID.Expression IsNot Nothing Then fd.TIMEZONEENTRYID = Me.TIMEZONEENTRYID.Get(context)
        If Me.ACTUALSTARTTIME.Expression IsNot Nothing Then fd.ACTUALSTARTTIME = Me.ACTUALSTARTTIME.Get(context)
        If Me.ACTUALENDTIME.Expression IsNot Nothing Then fd.ACTUALENDTIME = Me.ACTUALENDTIME.Get(context)
    End Sub

End Class
End Namespace
