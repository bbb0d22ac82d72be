' Workflow activity that writes job schedule settings into an edit-form data object for a business
' process job. Each schedule field is exposed as its own input argument, so a workflow author
' binds only the fields they want to change. At run time the override copies each bound argument
' into the form data and skips every unbound one, so the activity acts as a partial update over
' whatever values the object already holds. The fields are independent assignments, and the order
' in which they are written does not change the result.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.Activities.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace EditForms.BusinessProcessJob


    ''' <summary>
    ''' Assigns values to the correct data entry properties of an EditFormDataPart.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BusinessProcessJobEditForm (Assign Values)")> _
    Public NotInheritable Class BusinessProcessJobEditFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData)

        ''' <summary>
        ''' Each property is an input argument that the workflow designer can bind to an expression.
        ''' Most value types are wrapped in Nullable, so a bound expression can deliberately yield
        ''' Nothing to clear a field, which is different from leaving the argument unbound.
        ''' </summary>
        Public Property SCHEDULEFREQUENCYTYPE() As System.Activities.InArgument(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES)
        Public Property ENABLESCHEDULE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEONCEDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULEONCETIME() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULEFREQUENCYEVERY() As System.Activities.InArgument(Of System.Nullable(Of Int32))
        Public Property SCHEDULEFREQUENCYINTERVAL() As System.Activities.InArgument(Of System.Nullable(Of Int32))
        Public Property SCHEDULEWEEKLYMONDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYTUESDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYWEDNESDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYTHURSDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYFRIDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYSATURDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEWEEKLYSUNDAY() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL() As System.Activities.InArgument(Of System.Nullable(Of Int32))
        ''' <summary>
        ''' The enum-typed arguments use value types nested in the form data class, so a bound
        ''' expression must produce one of those enum members rather than a raw number or string.
        ''' </summary>
        Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL() As System.Activities.InArgument(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
        Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY() As System.Activities.InArgument(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
        Public Property SCHEDULEFREQUENCYSUBDAYTYPE() As System.Activities.InArgument(Of WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
        Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL() As System.Activities.InArgument(Of System.Nullable(Of Int32))
        ''' <summary>
        ''' The start and end times are typed as nullable Date like the start and end dates, so
        ''' time-of-day values travel as full Date values.
        ''' </summary>
        Public Property SCHEDULEACTIVESTARTTIME() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULEACTIVEENDTIME() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULEACTIVESTARTDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULEACTIVEENDDATE() As System.Activities.InArgument(Of System.Nullable(Of Date))
        Public Property SCHEDULENOENDDATE() As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' The context resolves each bound expression, and fd is the object being updated in place;
        ''' nothing is returned. Every argument property must hold an InArgument instance, because
        ''' its Expression is read before any value is fetched. If ENABLESCHEDULE is bound to an
        ''' expression yielding Nothing, fd.ENABLESCHEDULE becomes Nothing. If it is left unbound, a
        ''' prior True in fd stays True.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditFormData)
            ' Every line below follows the same pattern: the Expression check separates "not
            ' bound" from "bound to Nothing", and only the bound case overwrites the existing
            ' field.
            If Me.SCHEDULEFREQUENCYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYTYPE = Me.SCHEDULEFREQUENCYTYPE.Get(context)
            If Me.ENABLESCHEDULE.Expression IsNot Nothing Then fd.ENABLESCHEDULE = Me.ENABLESCHEDULE.Get(context)
            If Me.SCHEDULEONCEDATE.Expression IsNot Nothing Then fd.SCHEDULEONCEDATE = Me.SCHEDULEONCEDATE.Get(context)
            If Me.SCHEDULEONCETIME.Expression IsNot Nothing Then fd.SCHEDULEONCETIME = Me.SCHEDULEONCETIME.Get(context)
            If Me.SCHEDULEFREQUENCYEVERY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYEVERY = Me.SCHEDULEFREQUENCYEVERY.Get(context)
            If Me.SCHEDULEFREQUENCYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYINTERVAL = Me.SCHEDULEFREQUENCYINTERVAL.Get(context)
            ' The seven weekday flags are copied one by one, so binding only Monday leaves the
            ' other six days as they were in fd.
            If Me.SCHEDULEWEEKLYMONDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYMONDAY = Me.SCHEDULEWEEKLYMONDAY.Get(context)
            If Me.SCHEDULEWEEKLYTUESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTUESDAY = Me.SCHEDULEWEEKLYTUESDAY.Get(context)
            If Me.SCHEDULEWEEKLYWEDNESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYWEDNESDAY = Me.SCHEDULEWEEKLYWEDNESDAY.Get(context)
            If Me.SCHEDULEWEEKLYTHURSDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTHURSDAY = Me.SCHEDULEWEEKLYTHURSDAY.Get(context)
            If Me.SCHEDULEWEEKLYFRIDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYFRIDAY = Me.SCHEDULEWEEKLYFRIDAY.Get(context)
            If Me.SCHEDULEWEEKLYSATURDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSATURDAY = Me.SCHEDULEWEEKLYSATURDAY.Get(context)
            If Me.SCHEDULEWEEKLYSUNDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSUNDAY = Me.SCHEDULEWEEKLYSUNDAY.Get(context)
            If Me.SCHEDULEFREQUENCYMONTHLYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYISRELATIVE = Me.SCHEDULEFREQUENCYMONTHLYISRELATIVE.Get(context)
            If Me.SCHEDULEFREQUENCYMONTHLYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYINTERVAL = Me.SCHEDULEFREQUENCYMONTHLYINTERVAL.Get(context)
            If Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Get(context)
            If Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Get(context)
            ' Sub-day settings are copied independently of the frequency type, so nothing here
            ' checks that they match SCHEDULEFREQUENCYTYPE.
            If Me.SCHEDULEFREQUENCYSUBDAYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYTYPE = Me.SCHEDULEFREQUENCYSUBDAYTYPE.Get(context)
            If Me.SCHEDULEFREQUENCYSUBDAYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYISRELATIVE = Me.SCHEDULEFREQUENCYSUBDAYISRELATIVE.Get(context)
            If Me.SCHEDULEFREQUENCYSUBDAYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYINTERVAL = Me.SCHEDULEFREQUENCYSUBDAYINTERVAL.Get(context)
            If Me.SCHEDULEACTIVESTARTTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTTIME = Me.SCHEDULEACTIVESTARTTIME.Get(context)
            If Me.SCHEDULEACTIVEENDTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDTIME = Me.SCHEDULEACTIVEENDTIME.Get(context)
            If Me.SCHEDULEACTIVESTARTDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTDATE = Me.SCHEDULEACTIVESTARTDATE.Get(context)
            If Me.SCHEDULEACTIVEENDDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDDATE = Me.SCHEDULEACTIVEENDDATE.Get(context)
            ' Assigning SCHEDULENOENDDATE does not touch SCHEDULEACTIVEENDDATE, so both can end up
            ' set if both arguments are bound.
            If Me.SCHEDULENOENDDATE.Expression IsNot Nothing Then fd.SCHEDULENOENDDATE = Me.SCHEDULENOENDDATE.Get(context)

        End Sub

    End Class
End Namespace
