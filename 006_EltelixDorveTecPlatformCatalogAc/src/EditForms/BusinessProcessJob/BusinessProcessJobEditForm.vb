' Lets a workflow load a business process job schedule through the web API client and overwrite
' chosen schedule fields before the record is passed on. Each public property is a workflow input
' argument that mirrors one field of BusinessProcessJobEditFormData. ExecuteDataFormLoad fetches
' the form data for a record id, and AssignValuesToFormData copies into that data only the
' arguments a workflow author has bound to an expression. The three CatalogSpec properties give
' fixed text that describes which catalog form the activity stands for. The class itself keeps no
' state; all values travel through the context and the form data object.
#Region "Auto-generated Imports"

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BusinessProcessJob
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

#End Region

Namespace EditForms.BusinessProcessJob

    ''' <summary>
    ''' an activity that sets the values of a BusinessProcessJobEditFormData instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessJobEditForm"),
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
    Public NotInheritable Class BusinessProcessJobEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of BusinessProcessJobEditFormData)

        #Region "Auto-generated form properties"

        ''' <summary>
        ''' Each argument's value type matches the field of the same name on
        ''' BusinessProcessJobEditFormData, so AssignValuesToFormData can assign it without
        ''' conversion; adding a field means adding both a property here and a matching line there.
        ''' </summary>
        Public Property SCHEDULEFREQUENCYTYPE As InArgument(Of BusinessProcessJobEditFormData.SCHEDULEFREQUENCYTYPEVALUES)
        Public Property ENABLESCHEDULE As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEONCEDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULEONCETIME As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULEFREQUENCYEVERY As InArgument(Of System.Nullable(Of Integer))
        Public Property SCHEDULEFREQUENCYINTERVAL As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' The seven weekday flags are separate arguments, so a workflow can bind only some days;
        ''' unbound days keep whatever the form data already held.
        ''' </summary>
        Public Property SCHEDULEWEEKLYMONDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYTUESDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYWEDNESDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYTHURSDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYFRIDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYSATURDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEWEEKLYSUNDAY As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' These three enum types are nested in BusinessProcessJobEditFormData, so their allowed
        ''' values are set by that class, not here.
        ''' </summary>
        Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL As InArgument(Of BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
        Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY As InArgument(Of BusinessProcessJobEditFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
        Public Property SCHEDULEFREQUENCYSUBDAYTYPE As InArgument(Of BusinessProcessJobEditFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
        Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' Times and dates of the active window are separate DateTime arguments, matching separate
        ''' fields on the form data.
        ''' </summary>
        Public Property SCHEDULEACTIVESTARTTIME As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULEACTIVEENDTIME As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULEACTIVESTARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULEACTIVEENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property SCHEDULENOENDDATE As InArgument(Of System.Nullable(Of System.Boolean))

        #End Region

        ''' <summary>
        ''' Receives a form data instance from the base activity and overwrites one field per bound
        ''' argument. An argument with no expression is skipped entirely, so the existing field
        ''' value survives. A bound expression that evaluates to Nothing still writes Nothing and
        ''' clears the field. This is the difference between "left alone" and "set to empty".
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, _
                                                       ByVal fd As BusinessProcessJobEditFormData)

            #Region "Auto-generated form data assignments"

            ' Example: if only ENABLESCHEDULE is bound, to True, then fd.ENABLESCHEDULE becomes
            ' True and the other 24 fields keep the values fd had on entry. The 25 checks are
            ' independent, so their order does not matter.
            If SCHEDULEFREQUENCYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYTYPE = SCHEDULEFREQUENCYTYPE.Get(context)
            If ENABLESCHEDULE.Expression IsNot Nothing Then fd.ENABLESCHEDULE = ENABLESCHEDULE.Get(context)
            If SCHEDULEONCEDATE.Expression IsNot Nothing Then fd.SCHEDULEONCEDATE = SCHEDULEONCEDATE.Get(context)
            If SCHEDULEONCETIME.Expression IsNot Nothing Then fd.SCHEDULEONCETIME = SCHEDULEONCETIME.Get(context)
            If SCHEDULEFREQUENCYEVERY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYEVERY = SCHEDULEFREQUENCYEVERY.Get(context)
            If SCHEDULEFREQUENCYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYINTERVAL = SCHEDULEFREQUENCYINTERVAL.Get(context)
            If SCHEDULEWEEKLYMONDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYMONDAY = SCHEDULEWEEKLYMONDAY.Get(context)
            If SCHEDULEWEEKLYTUESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTUESDAY = SCHEDULEWEEKLYTUESDAY.Get(context)
            If SCHEDULEWEEKLYWEDNESDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYWEDNESDAY = SCHEDULEWEEKLYWEDNESDAY.Get(context)
            If SCHEDULEWEEKLYTHURSDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYTHURSDAY = SCHEDULEWEEKLYTHURSDAY.Get(context)
            If SCHEDULEWEEKLYFRIDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYFRIDAY = SCHEDULEWEEKLYFRIDAY.Get(context)
            If SCHEDULEWEEKLYSATURDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSATURDAY = SCHEDULEWEEKLYSATURDAY.Get(context)
            If SCHEDULEWEEKLYSUNDAY.Expression IsNot Nothing Then fd.SCHEDULEWEEKLYSUNDAY = SCHEDULEWEEKLYSUNDAY.Get(context)
            If SCHEDULEFREQUENCYMONTHLYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYISRELATIVE = SCHEDULEFREQUENCYMONTHLYISRELATIVE.Get(context)
            If SCHEDULEFREQUENCYMONTHLYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYINTERVAL = SCHEDULEFREQUENCYMONTHLYINTERVAL.Get(context)
            If SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Get(context)
            If SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Get(context)
            If SCHEDULEFREQUENCYSUBDAYTYPE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYTYPE = SCHEDULEFREQUENCYSUBDAYTYPE.Get(context)
            If SCHEDULEFREQUENCYSUBDAYISRELATIVE.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYISRELATIVE = SCHEDULEFREQUENCYSUBDAYISRELATIVE.Get(context)
            If SCHEDULEFREQUENCYSUBDAYINTERVAL.Expression IsNot Nothing Then fd.SCHEDULEFREQUENCYSUBDAYINTERVAL = SCHEDULEFREQUENCYSUBDAYINTERVAL.Get(context)
            If SCHEDULEACTIVESTARTTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTTIME = SCHEDULEACTIVESTARTTIME.Get(context)
            If SCHEDULEACTIVEENDTIME.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDTIME = SCHEDULEACTIVEENDTIME.Get(context)
            If SCHEDULEACTIVESTARTDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVESTARTDATE = SCHEDULEACTIVESTARTDATE.Get(context)
            If SCHEDULEACTIVEENDDATE.Expression IsNot Nothing Then fd.SCHEDULEACTIVEENDDATE = SCHEDULEACTIVEENDDATE.Get(context)
            ' SCHEDULENOENDDATE is copied independently of SCHEDULEACTIVEENDDATE, so binding one
            ' does not change the other.
            If SCHEDULENOENDDATE.Expression IsNot Nothing Then fd.SCHEDULENOENDDATE = SCHEDULENOENDDATE.Get(context)

            #End Region

        End Sub

        ''' <summary>
        ''' Hands the provider and record id to the web API client's LoadData and returns its result
        ''' unchanged. The method does no checking of recordId of its own.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BusinessProcessJobEditFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BusinessProcessJob.BusinessProcessJobEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The name, description and record type are fixed strings with no dependence on arguments
        ''' or context, so they are the same for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Business Process Job Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits a job schedule for a business process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Business Process Job"
            End Get
        End Property

    End Class

End Namespace
