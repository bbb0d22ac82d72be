' Provides a workflow activity that copies workflow-supplied values onto a business process job
' add-form data object. Each public property is a workflow input argument that matches one field
' of that data object by name. When the override runs, it receives the activity context and the
' form data instance. It then copies every argument that has an expression bound to it onto the
' field of the same name. Unbound arguments are skipped, so the data object keeps whatever those
' fields already held, and a workflow can set only the fields it needs.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BusinessProcessJob
''' <summary>
''' The class is sealed and closes the generic base over the job add-form data type, so the override
''' below works on that type; the toolbox attribute carries an embedded image resource name and a
''' display caption.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BusinessProcessJobAddForm (Assign Values)")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessJobAddFormAssignValues
Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData)

''' <summary>
''' The 28 arguments here map one-to-one, in the same order, to the guarded lines in
''' AssignValuesToFormData; adding a field means declaring an argument here and adding a matching
''' guarded line there.
''' </summary>
Public Property BUSINESSPROCESSTYPE As InArgument(Of System.String)
Public Property JOBNAME As InArgument(Of System.String)
Public Property DESCRIPTION As InArgument(Of System.String)
Public Property SCHEDULEFREQUENCYTYPE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES)
''' <summary>
''' Scalar arguments use Nullable types, so a bound expression can evaluate to Nothing and that
''' Nothing is still assigned, which differs from leaving the argument unbound, where the field is
''' not touched.
''' </summary>
Public Property ENABLESCHEDULE As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEONCEDATE As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULEONCETIME As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULEFREQUENCYEVERY As InArgument(Of Global.System.Nullable(Of System.Int32))
Public Property SCHEDULEFREQUENCYINTERVAL As InArgument(Of Global.System.Nullable(Of System.Int32))
Public Property SCHEDULEWEEKLYMONDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYTUESDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYWEDNESDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYTHURSDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYFRIDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYSATURDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEWEEKLYSUNDAY As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL As InArgument(Of Global.System.Nullable(Of System.Int32))
Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
Public Property SCHEDULEFREQUENCYSUBDAYTYPE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE As InArgument(Of Global.System.Nullable(Of System.Boolean))
Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL As InArgument(Of Global.System.Nullable(Of System.Int32))
Public Property SCHEDULEACTIVESTARTTIME As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULEACTIVEENDTIME As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULEACTIVESTARTDATE As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULEACTIVEENDDATE As InArgument(Of Global.System.Nullable(Of System.DateTime))
Public Property SCHEDULENOENDDATE As InArgument(Of Global.System.Nullable(Of System.Boolean))

''' <summary>
''' An InArgument's value can only be read through the context of the running activity instance, so
''' context is passed in alongside fd, the data object that is filled in place; nothing is returned.
''' </summary>
Protected Overrides Sub AssignValuesToFormData( _
            context As System.Activities.CodeActivityContext, _
            fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData)
    
    ' The Expression check separates unbound from bound arguments: if only JOBNAME is bound, to an
    ' expression yielding "Nightly", only fd.JOBNAME changes and the other 27 fields keep their
    ' prior values; Get evaluates the bound expression in this context on each run.
    If Me.BUSINESSPROCESSTYPE.Expression IsNot Nothing Then fd.BUSINESSPROCESSTYPE = Me.BUSINESSPROCESSTYPE.Get(context)
    If Me.JOBNAME.Expression IsNot Nothing Then fd.JOBNAME = Me.JOBNAME.Get(context)
    If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
    ' This value is copied as is, and nothing here ties it to which of the one-time, weekly,
    ' monthly or sub-day fields below apply.
    If Me.SCHEDULEFREQUENCYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYTYPE = Me.SCHEDULEFREQUENCYTYPE.Get(context)
    If Me.ENABLESCHEDULE.Expression IsNot Nothing Then fd.ENABLESCHEDULE = Me.ENABLESCHEDULE.Get(context)
    If Me.SCHEDULEONCEDATE.Expression IsNot Nothing Then fd.SCHEDULEONCEDATE = Me.SCHEDULEONCEDATE.Get(context)
    If Me.SCHEDULEONCETIME.Expression IsNot Nothing Then fd.SCHEDULEONCETIME = Me.SCHEDULEONCETIME.Get(context)
    If Me.SCHEDULEFREQUENCYEVERY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYEVERY = Me.SCHEDULEFREQUENCYEVERY.Get(context)
    If Me.SCHEDULEFREQUENCYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYINTERVAL = Me.SCHEDULEFREQUENCYINTERVAL.Get(context)
    ' The seven weekday flags are copied independently, and no step requires any of them to be
    ' bound or true.
    If Me.SCHEDULEWEEKLYMONDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYMONDAY = Me.SCHEDULEWEEKLYMONDAY.Get(context)
    If Me.SCHEDULEWEEKLYTUESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTUESDAY = Me.SCHEDULEWEEKLYTUESDAY.Get(context)
    If Me.SCHEDULEWEEKLYWEDNESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYWEDNESDAY = Me.SCHEDULEWEEKLYWEDNESDAY.Get(context)
    If Me.SCHEDULEWEEKLYTHURSDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTHURSDAY = Me.SCHEDULEWEEKLYTHURSDAY.Get(context)
    If Me.SCHEDULEWEEKLYFRIDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYFRIDAY = Me.SCHEDULEWEEKLYFRIDAY.Get(context)
    If Me.SCHEDULEWEEKLYSATURDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSATURDAY = Me.SCHEDULEWEEKLYSATURDAY.Get(context)
    If Me.SCHEDULEWEEKLYSUNDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSUNDAY = Me.SCHEDULEWEEKLYSUNDAY.Get(context)
    ' The absolute monthly interval and the relative interval and frequency are each copied when
    ' bound, whatever this flag's value.
    If Me.SCHEDULEFREQUENCYMONTHLYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYISRELATIVE = Me.SCHEDULEFREQUENCYMONTHLYISRELATIVE.Get(context)
    If Me.SCHEDULEFREQUENCYMONTHLYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYINTERVAL = Me.SCHEDULEFREQUENCYMONTHLYINTERVAL.Get(context)
    If Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Get(context)
    If Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Get(context)
    If Me.SCHEDULEFREQUENCYSUBDAYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYTYPE = Me.SCHEDULEFREQUENCYSUBDAYTYPE.Get(context)
    If Me.SCHEDULEFREQUENCYSUBDAYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYISRELATIVE = Me.SCHEDULEFREQUENCYSUBDAYISRELATIVE.Get(context)
    If Me.SCHEDULEFREQUENCYSUBDAYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYINTERVAL = Me.SCHEDULEFREQUENCYSUBDAYINTERVAL.Get(context)
    ' Active start and end times and dates are copied without being compared, so their order is
    ' not checked here, nor how they combine with the no-end-date flag on the last line.
    If Me.SCHEDULEACTIVESTARTTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTTIME = Me.SCHEDULEACTIVESTARTTIME.Get(context)
    If Me.SCHEDULEACTIVEENDTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDTIME = Me.SCHEDULEACTIVEENDTIME.Get(context)
    If Me.SCHEDULEACTIVESTARTDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTDATE = Me.SCHEDULEACTIVESTARTDATE.Get(context)
    If Me.SCHEDULEACTIVEENDDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDDATE = Me.SCHEDULEACTIVEENDDATE.Get(context)
    ' Each line reads only its own argument and writes only its own field, and none reads another
    ' field of fd.
    If Me.SCHEDULENOENDDATE.Expression IsNot Nothing Then fd.SCHEDULENOENDDATE = Me.SCHEDULENOENDDATE.Get(context)
    
End Sub

End Class
End Namespace
