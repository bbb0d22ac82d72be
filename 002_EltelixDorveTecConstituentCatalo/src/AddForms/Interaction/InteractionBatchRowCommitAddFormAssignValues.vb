' Windows Workflow Foundation activity that fills an InteractionBatchRowCommitAddFormData object
' from workflow arguments. Each public property is an InArgument that a workflow may bind to an
' expression. AssignValuesToFormData reads every bound argument through the CodeActivityContext
' and writes it to the field of the same name on fd. Unbound arguments are skipped, so those
' fields of fd keep whatever values they already held. The method overrides one declared by the
' generic base FormDataAssignValues.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Interaction
	
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionBatchRowCommitAddForm (Assign Values)")>  _
	Public NotInheritable Class InteractionBatchRowCommitAddFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddFormData)
		
		''' <summary>
		''' Nullable argument types let a bound expression evaluate to Nothing. That Nothing is then
		''' written to fd, clearing the field, rather than being skipped.
		''' </summary>
		Public Property VALIDATEONLY() As InArgument(Of System.Nullable(Of System.Boolean))
		
		Public Property INTERACTIONID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property CONSTITUENTID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property CUSTOMIDENTIFIER() As InArgument(Of String)
		
		Public Property INTERACTIONTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property OBJECTIVE() As InArgument(Of String)
		
		Public Property FUNDRAISERID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property EXPECTEDDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		
		Public Property ACTUALDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		
		''' <summary>
		''' Unlike the Guid, Boolean and date arguments, STATUSCODE is not wrapped in Nullable. A
		''' bound expression supplies a value of the STATUSCODEVALUES enum nested in the form data
		''' class.
		''' </summary>
		Public Property STATUSCODE() As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddFormData.STATUSCODEVALUES)
		
		Public Property COMMENT() As InArgument(Of String)
		
		Public Property EVENTID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property INTERACTIONCATEGORYID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property INTERACTIONSUBCATEGORYID() As InArgument(Of System.Nullable(Of System.Guid))
		
		''' <summary>
		''' Times of day use HourMinute and are kept separate from the EXPECTEDDATE and ACTUALDATE
		''' arguments.
		''' </summary>
		Public Property EXPECTEDSTARTTIME() As InArgument(Of HourMinute)
		
		Public Property EXPECTEDENDTIME() As InArgument(Of HourMinute)
		
		Public Property TIMEZONEENTRYID() As InArgument(Of System.Nullable(Of System.Guid))
		
		Public Property ACTUALSTARTTIME() As InArgument(Of HourMinute)
		
		Public Property ACTUALENDTIME() As InArgument(Of HourMinute)
		
		''' <summary>
		''' Copies arguments field by field; no field depends on another, so the order of the blocks
		''' does not affect the result.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddFormData)
			' A null Expression means the argument was never bound, which is different from a
			' bound expression that yields Nothing. For example, if only CONSTITUENTID and COMMENT
			' are bound, only those two fields of fd change and the other seventeen keep their
			' prior values.
			If (Me.VALIDATEONLY.Expression IsNot Nothing) Then
				fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
			End If
			If (Me.INTERACTIONID.Expression IsNot Nothing) Then
				fd.INTERACTIONID = Me.INTERACTIONID.Get(context)
			End If
			If (Me.CONSTITUENTID.Expression IsNot Nothing) Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If
			If (Me.CUSTOMIDENTIFIER.Expression IsNot Nothing) Then
				fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
			End If
			If (Me.INTERACTIONTYPECODEID.Expression IsNot Nothing) Then
				fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
			End If
			If (Me.OBJECTIVE.Expression IsNot Nothing) Then
				fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
			End If
			If (Me.FUNDRAISERID.Expression IsNot Nothing) Then
				fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
			End If
			If (Me.EXPECTEDDATE.Expression IsNot Nothing) Then
				fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
			End If
			If (Me.ACTUALDATE.Expression IsNot Nothing) Then
				fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
			End If
			If (Me.STATUSCODE.Expression IsNot Nothing) Then
				fd.STATUSCODE = Me.STATUSCODE.Get(context)
			End If
			If (Me.COMMENT.Expression IsNot Nothing) Then
				fd.COMMENT = Me.COMMENT.Get(context)
			End If
			If (Me.EVENTID.Expression IsNot Nothing) Then
				fd.EVENTID = Me.EVENTID.Get(context)
			End If
			If (Me.INTERACTIONCATEGORYID.Expression IsNot Nothing) Then
				fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
			End If
			If (Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing) Then
				fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
			End If
			' Start time, end time and TIMEZONEENTRYID are copied as given, with no comparison or
			' conversion between them here.
			If (Me.EXPECTEDSTARTTIME.Expression IsNot Nothing) Then
				fd.EXPECTEDSTARTTIME = Me.EXPECTEDSTARTTIME.Get(context)
			End If
			If (Me.EXPECTEDENDTIME.Expression IsNot Nothing) Then
				fd.EXPECTEDENDTIME = Me.EXPECTEDENDTIME.Get(context)
			End If
			If (Me.TIMEZONEENTRYID.Expression IsNot Nothing) Then
				fd.TIMEZONEENTRYID = Me.TIMEZONEENTRYID.Get(context)
			End If
			If (Me.ACTUALSTARTTIME.Expression IsNot Nothing) Then
				fd.ACTUALSTARTTIME = Me.ACTUALSTARTTIME.Get(context)
			End If
			If (Me.ACTUALENDTIME.Expression IsNot Nothing) Then
				' After this final block, fd holds the bound argument values merged over its
				' earlier contents.
				fd.ACTUALENDTIME = Me.ACTUALENDTIME.Get(context)
			End If
		End Sub
	End Class
	
End Namespace
