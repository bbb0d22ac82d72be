' Exposes one interaction edit form to workflows as three activities that share the form data type
' InteractionEditForm4Data. The full activity both loads a record through the web API client's
' LoadData and fills the data from its arguments. The assign-values activity fills the data the
' same way but loads nothing. The load activity only loads. Filling goes argument by argument, so
' only bound arguments change the data and every other field keeps its current value.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction


Namespace EditForms.ConstituentInteraction

	''' <summary>
	''' Combines loading a record with writing workflow arguments into its data; both
	''' ExecuteDataFormLoad and AssignValuesToFormData are protected overrides, so the EditForm base
	''' decides when each runs.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm4")>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<System.ComponentModel.Designer(GetType(EditFormDesigner))>
	Public NotInheritable Class InteractionEditForm4
		Inherits EditForm(Of InteractionEditForm4Data)

		''' <summary>
		''' One input per form field, named after the field it feeds; the nullable types let a bound
		''' argument clear a field by passing Nothing.
		''' </summary>
		Property INTERACTIONTYPECODEID As InArgument(Of System.Guid?)
		Property OBJECTIVE As InArgument(Of String)
		Property FUNDRAISERID As InArgument(Of System.Guid?)
		Property EXPECTEDDATE As InArgument(Of System.DateTime?)
		Property ACTUALDATE As InArgument(Of System.DateTime?)
		''' <summary>
		''' Unlike the Guid?, DateTime? and Boolean? arguments, STATUSCODE takes a non-nullable
		''' enum, so once bound it always writes an enum value and cannot clear the field.
		''' </summary>
		Property [STATUSCODE] As InArgument(Of InteractionEditForm4Data.STATUSCODEVALUES)
		Property [COMMENT] As InArgument(Of String)
		Property EVENTID As InArgument(Of System.Guid?)
		Property INTERACTIONCATEGORYID As InArgument(Of System.Guid?)
		Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Guid?)
		Property EXPECTEDSTARTTIME As InArgument(Of HourMinute)
		Property EXPECTEDENDTIME As InArgument(Of HourMinute)
		Property ISALLDAYEVENT As InArgument(Of System.Boolean?)
		Property TIMEZONEENTRYID As InArgument(Of System.Guid?)
		Property ACTUALSTARTTIME As InArgument(Of HourMinute)
		Property ACTUALENDTIME As InArgument(Of HourMinute)

		''' <summary>
		''' Copies each bound argument onto fd in declaration order, changing fd in place. For
		''' example, if only OBJECTIVE and ACTUALDATE are bound, just those two fields change and
		''' the other fourteen keep their values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionEditForm4Data)

			' The Expression test separates unbound from bound: an argument with no expression is
			' skipped, while one whose expression evaluates to Nothing still runs and sets the
			' field to Nothing.
			If INTERACTIONTYPECODEID.Expression IsNot Nothing Then
				fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
			End If
			If OBJECTIVE.Expression IsNot Nothing Then
				fd.OBJECTIVE = OBJECTIVE.Get(context)
			End If
			If FUNDRAISERID.Expression IsNot Nothing Then
				fd.FUNDRAISERID = FUNDRAISERID.Get(context)
			End If
			If EXPECTEDDATE.Expression IsNot Nothing Then
				fd.EXPECTEDDATE = EXPECTEDDATE.Get(context)
			End If
			If ACTUALDATE.Expression IsNot Nothing Then
				fd.ACTUALDATE = ACTUALDATE.Get(context)
			End If
			If [STATUSCODE].Expression IsNot Nothing Then
				fd.STATUSCODE = [STATUSCODE].Get(context)
			End If
			If [COMMENT].Expression IsNot Nothing Then
				fd.COMMENT = [COMMENT].Get(context)
			End If
			If EVENTID.Expression IsNot Nothing Then
				fd.EVENTID = EVENTID.Get(context)
			End If
			If INTERACTIONCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
			End If
			If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
			End If
			If EXPECTEDSTARTTIME.Expression IsNot Nothing Then
				fd.EXPECTEDSTARTTIME = EXPECTEDSTARTTIME.Get(context)
			End If
			If EXPECTEDENDTIME.Expression IsNot Nothing Then
				fd.EXPECTEDENDTIME = EXPECTEDENDTIME.Get(context)
			End If
			If ISALLDAYEVENT.Expression IsNot Nothing Then
				fd.ISALLDAYEVENT = ISALLDAYEVENT.Get(context)
			End If
			If TIMEZONEENTRYID.Expression IsNot Nothing Then
				fd.TIMEZONEENTRYID = TIMEZONEENTRYID.Get(context)
			End If
			If ACTUALSTARTTIME.Expression IsNot Nothing Then
				fd.ACTUALSTARTTIME = ACTUALSTARTTIME.Get(context)
			End If
			If ACTUALENDTIME.Expression IsNot Nothing Then
				fd.ACTUALENDTIME = ACTUALENDTIME.Get(context)
			End If

		End Sub

		''' <summary>
		''' Loads the record named by recordId through the web API client and returns it as the form
		''' data. The Global prefix is required because inside this class the bare name
		''' InteractionEditForm4 would resolve to this activity rather than the client class of the
		''' same name.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As InteractionEditForm4Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm4.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' The load activity below returns the same name, description and record type, so change
		''' both places together.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Edit Form 4"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit form for an interaction."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction"
			End Get
		End Property

	End Class

	''' <summary>
	''' Assign-only counterpart with the same sixteen arguments and the same skipping rule, but with
	''' no load and no catalog-spec strings; the form data it writes into comes from its
	''' FormDataAssignValues base.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionEditForm4 (Assign Values)")>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class InteractionEditForm4AssignValues
		Inherits FormDataAssignValues(Of InteractionEditForm4Data)

		Property INTERACTIONTYPECODEID As InArgument(Of System.Guid?)
		Property OBJECTIVE As InArgument(Of String)
		Property FUNDRAISERID As InArgument(Of System.Guid?)
		Property EXPECTEDDATE As InArgument(Of System.DateTime?)
		Property ACTUALDATE As InArgument(Of System.DateTime?)
		Property [STATUSCODE] As InArgument(Of InteractionEditForm4Data.STATUSCODEVALUES)
		Property [COMMENT] As InArgument(Of String)
		Property EVENTID As InArgument(Of System.Guid?)
		Property INTERACTIONCATEGORYID As InArgument(Of System.Guid?)
		Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Guid?)
		Property EXPECTEDSTARTTIME As InArgument(Of HourMinute)
		Property EXPECTEDENDTIME As InArgument(Of HourMinute)
		Property ISALLDAYEVENT As InArgument(Of System.Boolean?)
		Property TIMEZONEENTRYID As InArgument(Of System.Guid?)
		Property ACTUALSTARTTIME As InArgument(Of HourMinute)
		Property ACTUALENDTIME As InArgument(Of HourMinute)

		''' <summary>
		''' Mirrors the full activity's method line for line; a field added to one class needs a
		''' property and an If block in the other as well.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionEditForm4Data)

			If INTERACTIONTYPECODEID.Expression IsNot Nothing Then
				fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
			End If
			If OBJECTIVE.Expression IsNot Nothing Then
				fd.OBJECTIVE = OBJECTIVE.Get(context)
			End If
			If FUNDRAISERID.Expression IsNot Nothing Then
				fd.FUNDRAISERID = FUNDRAISERID.Get(context)
			End If
			If EXPECTEDDATE.Expression IsNot Nothing Then
				fd.EXPECTEDDATE = EXPECTEDDATE.Get(context)
			End If
			If ACTUALDATE.Expression IsNot Nothing Then
				fd.ACTUALDATE = ACTUALDATE.Get(context)
			End If
			If [STATUSCODE].Expression IsNot Nothing Then
				fd.STATUSCODE = [STATUSCODE].Get(context)
			End If
			If [COMMENT].Expression IsNot Nothing Then
				fd.COMMENT = [COMMENT].Get(context)
			End If
			If EVENTID.Expression IsNot Nothing Then
				fd.EVENTID = EVENTID.Get(context)
			End If
			If INTERACTIONCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
			End If
			If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
			End If
			If EXPECTEDSTARTTIME.Expression IsNot Nothing Then
				fd.EXPECTEDSTARTTIME = EXPECTEDSTARTTIME.Get(context)
			End If
			If EXPECTEDENDTIME.Expression IsNot Nothing Then
				fd.EXPECTEDENDTIME = EXPECTEDENDTIME.Get(context)
			End If
			If ISALLDAYEVENT.Expression IsNot Nothing Then
				fd.ISALLDAYEVENT = ISALLDAYEVENT.Get(context)
			End If
			If TIMEZONEENTRYID.Expression IsNot Nothing Then
				fd.TIMEZONEENTRYID = TIMEZONEENTRYID.Get(context)
			End If
			If ACTUALSTARTTIME.Expression IsNot Nothing Then
				fd.ACTUALSTARTTIME = ACTUALSTARTTIME.Get(context)
			End If
			If ACTUALENDTIME.Expression IsNot Nothing Then
				fd.ACTUALENDTIME = ACTUALENDTIME.Get(context)
			End If

		End Sub
	End Class

	''' <summary>
	''' Load-only activity with no field arguments, so the data from ExecuteDataFormLoad is exactly
	''' what LoadData produced for the record.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionEditForm4 (Load)")> _
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class InteractionEditForm4Load
		Inherits EditFormLoad(Of InteractionEditForm4Data)


		''' <summary>
		''' Same call as in the full activity, with the Global prefix for the same name-clash
		''' reason.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As InteractionEditForm4Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm4.LoadData(provider, recordId)
		End Function


		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Edit Form 4"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit form for an interaction."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction"
			End Get
		End Property

	End Class

End Namespace
