' Exposes the fields of an interaction batch row add form as workflow input arguments and copies
' them onto an InteractionBatchRowAddFormData instance. Each property is a bindable InArgument.
' AssignValuesToFormData walks the arguments in declaration order and evaluates each one that has
' an expression against the activity context. It stores each result in the matching form field.
' Fields whose argument is unbound keep whatever value the form data already held, so a workflow
' can overwrite only selected fields.
Namespace AddForms.BatchInteraction
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionBatchRowAddForm (Assign Values)")>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class InteractionBatchRowAddFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData)

    ''' <summary>
    ''' Nullable, so a bound expression can yield Nothing and clear SEQUENCE on the form, whereas
    ''' leaving the argument unbound leaves the form value alone.
    ''' </summary>
    Public Property SEQUENCE As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property INTERACTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property CONSTITUENTNAME As System.Activities.InArgument(Of String)

    Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)

    Public Property INTERACTIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property OBJECTIVE As System.Activities.InArgument(Of String)

    Public Property FUNDRAISERID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EXPECTEDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

    Public Property ACTUALDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

    ''' <summary>
    ''' Unlike the other scalar arguments, STATUSCODE is a plain enum rather than Nullable. When
    ''' bound, it always writes a STATUSCODEVALUES value and cannot clear the field.
    ''' </summary>
    Public Property STATUSCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES)

    ''' <summary>
    ''' The brackets only escape the identifier; the code below still refers to it as COMMENT.
    ''' </summary>
    Public Property [COMMENT] As System.Activities.InArgument(Of String)

    Public Property EVENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property INTERACTIONCATEGORYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property INTERACTIONSUBCATEGORYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' HourMinute time-of-day arguments are copied as they are, with no check here that an end time
    ''' follows its start time.
    ''' </summary>
    Public Property EXPECTEDSTARTTIME As System.Activities.InArgument(Of HourMinute)

    Public Property EXPECTEDENDTIME As System.Activities.InArgument(Of HourMinute)

    Public Property TIMEZONEENTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ACTUALSTARTTIME As System.Activities.InArgument(Of HourMinute)

    Public Property ACTUALENDTIME As System.Activities.InArgument(Of HourMinute)

    ''' <summary>
    ''' Receives the activity's execution context and the form data to fill, and mutates fd in place
    ''' without returning anything, so callers read the results from that same object.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData)

      ' Testing Expression rather than the value separates an unbound argument from one bound to
      ' Nothing. For example, SEQUENCE bound to an expression returning Nothing sets fd.SEQUENCE
      ' to Nothing, while an unbound SEQUENCE leaves an existing 5 in place.
      If Not Me.SEQUENCE.Expression Is Nothing Then
        ' Get evaluates the bound expression in the given context, so this must run while the
        ' activity is executing.
        fd.SEQUENCE = Me.SEQUENCE.Get(context)
      End If

      If Not Me.INTERACTIONID.Expression Is Nothing Then
        fd.INTERACTIONID = Me.INTERACTIONID.Get(context)
      End If

      If Not Me.CONSTITUENTID.Expression Is Nothing Then
        fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
      End If

      If Not Me.CONSTITUENTNAME.Expression Is Nothing Then
        fd.CONSTITUENTNAME = Me.CONSTITUENTNAME.Get(context)
      End If

      If Not Me.CUSTOMIDENTIFIER.Expression Is Nothing Then
        fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
      End If

      If Not Me.INTERACTIONTYPECODEID.Expression Is Nothing Then
        fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
      End If

      If Not Me.OBJECTIVE.Expression Is Nothing Then
        fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
      End If

      If Not Me.FUNDRAISERID.Expression Is Nothing Then
        fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
      End If

      If Not Me.EXPECTEDDATE.Expression Is Nothing Then
        fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
      End If

      If Not Me.ACTUALDATE.Expression Is Nothing Then
        fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
      End If

      If Not Me.STATUSCODE.Expression Is Nothing Then
        fd.STATUSCODE = Me.STATUSCODE.Get(context)
      End If

      If Not Me.COMMENT.Expression Is Nothing Then
        fd.COMMENT = Me.COMMENT.Get(context)
      End If

      If Not Me.EVENTID.Expression Is Nothing Then
        fd.EVENTID = Me.EVENTID.Get(context)
      End If

      If Not Me.INTERACTIONCATEGORYID.Expression Is Nothing Then
        fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
      End If

      If Not Me.INTERACTIONSUBCATEGORYID.Expression Is Nothing Then
        fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
      End If

      If Not Me.EXPECTEDSTARTTIME.Expression Is Nothing Then
        fd.EXPECTEDSTARTTIME = Me.EXPECTEDSTARTTIME.Get(context)
      End If

      If Not Me.EXPECTEDENDTIME.Expression Is Nothing Then
        fd.EXPECTEDENDTIME = Me.EXPECTEDENDTIME.Get(context)
      End If

      If Not Me.TIMEZONEENTRYID.Expression Is Nothing Then
        fd.TIMEZONEENTRYID = Me.TIMEZONEENTRYID.Get(context)
      End If

      If Not Me.ACTUALSTARTTIME.Expression Is Nothing Then
        fd.ACTUALSTARTTIME = Me.ACTUALSTARTTIME.Get(context)
      End If

      ' Each field is handled independently of the others, so the order of these blocks does not
      ' change the result.
      If Not Me.ACTUALENDTIME.Expression Is Nothing Then
        fd.ACTUALENDTIME = Me.ACTUALENDTIME.Get(context)
      End If

    End Sub

  End Class
End Namespace
