' Exposes the interaction batch row add form as a workflow activity with twenty InArgument
' properties, each named after a field on InteractionBatchRowAddFormData. ExecuteDataFormLoad gets
' a form-data object from the web API client's LoadData for a context record id.
' AssignValuesToFormData overlays onto a form-data object only those arguments a workflow author
' has bound to an expression. The four CatalogSpec properties return constant text naming the
' spec, its record type and its Batch context record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction

Namespace AddForms.BatchInteraction
    ''' <summary>
    ''' The Designer attribute attaches AddFormDesigner for the workflow designer surface.
    ''' ActivityToolboxInfo names the embedded icon resource and the toolbox label, which matches
    ''' the class name.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowAddForm")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionBatchRowAddForm
        Inherits AddForm(Of InteractionBatchRowAddFormData)

        ''' <summary>
        ''' Each InArgument below feeds the same-named field on InteractionBatchRowAddFormData, and
        ''' its value type must be assignable to that field. Adding a field therefore means adding
        ''' both a property here and a matching line in AssignValuesToFormData.
        ''' </summary>
        Public Property SEQUENCE As InArgument(Of Int32?)
        Public Property INTERACTIONID As InArgument(Of Guid?)
        Public Property CONSTITUENTID As InArgument(Of Guid?)
        Public Property CONSTITUENTNAME As InArgument(Of String)
        Public Property CUSTOMIDENTIFIER As InArgument(Of String)
        Public Property INTERACTIONTYPECODEID As InArgument(Of Guid?)
        Public Property OBJECTIVE As InArgument(Of String)
        Public Property FUNDRAISERID As InArgument(Of Guid?)
        Public Property EXPECTEDDATE As InArgument(Of Date?)
        Public Property ACTUALDATE As InArgument(Of Date?)
        ''' <summary>
        ''' STATUSCODE uses the STATUSCODEVALUES type nested in the form-data class, not a Nullable
        ''' wrapper like the Guid and Date arguments.
        ''' </summary>
        Public Property STATUSCODE As InArgument(Of InteractionBatchRowAddFormData.STATUSCODEVALUES)
        Public Property COMMENT As InArgument(Of String)
        Public Property EVENTID As InArgument(Of Guid?)
        Public Property INTERACTIONCATEGORYID As InArgument(Of Guid?)
        Public Property INTERACTIONSUBCATEGORYID As InArgument(Of Guid?)
        ''' <summary>
        ''' The four time arguments use HourMinute, while EXPECTEDDATE and ACTUALDATE carry the
        ''' dates, so a date and its times are set through separate arguments.
        ''' </summary>
        Public Property EXPECTEDSTARTTIME As InArgument(Of HourMinute)
        Public Property EXPECTEDENDTIME As InArgument(Of HourMinute)
        Public Property TIMEZONEENTRYID As InArgument(Of Guid?)
        Public Property ACTUALSTARTTIME As InArgument(Of HourMinute)
        Public Property ACTUALENDTIME As InArgument(Of HourMinute)

        ''' <summary>
        ''' This method updates values on the formdata object.
        ''' </summary>
        ''' <param name="context">The CodeActivityContext object for the activity.</param>
        ''' <param name="fd">The InteractionBatchRowAddFormData object.</param>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionBatchRowAddFormData)
            ' A field is overwritten only when its argument has an Expression bound, and unbound
            ' arguments leave whatever fd already holds. For example, with only CONSTITUENTID and
            ' STATUSCODE bound, two fields change and the other eighteen keep their values. A
            ' bound expression that evaluates to Nothing still writes Nothing, so binding is what
            ' separates clearing a field from leaving it alone.
            If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
            If Me.INTERACTIONID.Expression IsNot Nothing Then fd.INTERACTIONID = Me.INTERACTIONID.Get(context)
            If Me.CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            If Me.CONSTITUENTNAME.Expression IsNot Nothing Then fd.CONSTITUENTNAME = Me.CONSTITUENTNAME.Get(context)
            If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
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
            If Me.EXPECTEDSTARTTIME.Expression IsNot Nothing Then fd.EXPECTEDSTARTTIME = Me.EXPECTEDSTARTTIME.Get(context)
            If Me.EXPECTEDENDTIME.Expression IsNot Nothing Then fd.EXPECTEDENDTIME = Me.EXPECTEDENDTIME.Get(context)
            If Me.TIMEZONEENTRYID.Expression IsNot Nothing Then fd.TIMEZONEENTRYID = Me.TIMEZONEENTRYID.Get(context)
            If Me.ACTUALSTARTTIME.Expression IsNot Nothing Then fd.ACTUALSTARTTIME = Me.ACTUALSTARTTIME.Get(context)
            If Me.ACTUALENDTIME.Expression IsNot Nothing Then fd.ACTUALENDTIME = Me.ACTUALENDTIME.Get(context)
        End Sub

        ''' <summary>
        ''' This method returns the result of the <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm"/> class 
        ''' static <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm.LoadData(DorveTecWebServiceProvider, String)"/> method.
        ''' </summary>
        ''' <param name="context">The <see cref="CodeActivityContext"/> object for the activity.</param>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> object.</param>
        ''' <param name="contextRecordId">The ID string of the context record.</param>
        ''' <returns>The result from <see cref="Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm.LoadData(DorveTecWebServiceProvider, String)"/>.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As InteractionBatchRowAddFormData
            ' The Global qualification is needed because inside this class the bare name
            ' InteractionBatchRowAddForm resolves to this activity class, which has no LoadData.
            ' The call therefore reaches the web API client class of that name. context is unused,
            ' and contextRecordId passes through unchanged.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' The four CatalogSpec properties return constant strings, so every instance reports the
        ''' same values.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Batch Row Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform template for interaction batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Batch Interaction"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Batch"
            End Get
        End Property

    End Class

End Namespace
