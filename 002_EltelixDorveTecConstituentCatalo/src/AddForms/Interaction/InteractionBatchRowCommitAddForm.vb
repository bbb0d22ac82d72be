Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction
Imports System.Activities
Imports System.CodeDom.Compiler

Namespace AddForms.Interaction
	''' <summary>
	''' Adds a interaction record to the system from a given batch.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowCommitAddForm")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class InteractionBatchRowCommitAddForm
		Inherits AddForm(Of InteractionBatchRowCommitAddFormData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Only arguments bound in the designer, with a non-Nothing Expression, overwrite the
		''' loaded form data. Unbound arguments leave the loaded values untouched. A bound argument
		''' that evaluates to Nothing still overwrites its field with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionBatchRowCommitAddFormData)

			' Each assignment is independent of the others, so their order does not matter. A new
			' field needs both a property and a line here, or its bound value never reaches the
			' form.
			If VALIDATEONLY.Expression IsNot Nothing Then fd.VALIDATEONLY = VALIDATEONLY.Get(context)
			If INTERACTIONID.Expression IsNot Nothing Then fd.INTERACTIONID = INTERACTIONID.Get(context)
			If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			If INTERACTIONTYPECODEID.Expression IsNot Nothing Then fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
			If OBJECTIVE.Expression IsNot Nothing Then fd.OBJECTIVE = OBJECTIVE.Get(context)
			If FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = FUNDRAISERID.Get(context)
			' EXPECTEDDATE and ACTUALDATE are set separately from the start and end times. Binding
			' a date does not fill in its time, and binding a time does not fill in its date.
			If EXPECTEDDATE.Expression IsNot Nothing Then fd.EXPECTEDDATE = EXPECTEDDATE.Get(context)
			If ACTUALDATE.Expression IsNot Nothing Then fd.ACTUALDATE = ACTUALDATE.Get(context)
			If STATUSCODE.Expression IsNot Nothing Then fd.STATUSCODE = STATUSCODE.Get(context)
			If COMMENT.Expression IsNot Nothing Then fd.COMMENT = COMMENT.Get(context)
			If EVENTID.Expression IsNot Nothing Then fd.EVENTID = EVENTID.Get(context)
			If INTERACTIONCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
			If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
			If EXPECTEDSTARTTIME.Expression IsNot Nothing Then fd.EXPECTEDSTARTTIME = EXPECTEDSTARTTIME.Get(context)
			If EXPECTEDENDTIME.Expression IsNot Nothing Then fd.EXPECTEDENDTIME = EXPECTEDENDTIME.Get(context)
			' TIMEZONEENTRYID is assigned only when bound, even if the four HourMinute times are
			' bound. Otherwise the loaded time zone value stays with them.
			If TIMEZONEENTRYID.Expression IsNot Nothing Then fd.TIMEZONEENTRYID = TIMEZONEENTRYID.Get(context)
			If ACTUALSTARTTIME.Expression IsNot Nothing Then fd.ACTUALSTARTTIME = ACTUALSTARTTIME.Get(context)
			If ACTUALENDTIME.Expression IsNot Nothing Then fd.ACTUALENDTIME = ACTUALENDTIME.Get(context)
		End Sub
	
		''' <summary>
		''' contextRecordId is received but not passed on, because LoadData here takes only the
		''' provider. This matches CatalogSpecContextRecordType, which names no record type.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionBatchRowCommitAddFormData
		
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddForm.LoadData(provider)
		End Function


#Region "Properties"

		''' <summary>
		''' Whether the add is just a validation
		''' </summary>
		Public Property VALIDATEONLY As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' The batch row id.
		''' </summary>
		Public Property INTERACTIONID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The constituent.
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' An optional lookup to a constituent via custom identifier
		''' </summary>
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)

		''' <summary>
		''' The interaction type
		''' </summary>
		Public Property INTERACTIONTYPECODEID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The objective of the interaction.
		''' </summary>
		Public Property OBJECTIVE As InArgument(Of String)

		''' <summary>
		''' The fundraiser that the interaction pertains to, if applicable.
		''' </summary>
		Public Property FUNDRAISERID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The date/time that the interaction was expected to take place.
		''' </summary>
		Public Property EXPECTEDDATE As InArgument(Of Nullable(Of Date))

		''' <summary>
		''' The date/time that the interaction actually took place.
		''' </summary>
		Public Property ACTUALDATE As InArgument(Of Nullable(Of Date))

		''' <summary>
		''' The code defining the status of an interaction.
		''' </summary>
		Public Property STATUSCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddFormData.STATUSCODEVALUES)

		''' <summary>
		''' The comment on the interaction.
		''' </summary>
		Public Property COMMENT As InArgument(Of String)

		''' <summary>
		''' The event associated with the interaction
		''' </summary>
		Public Property EVENTID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The interaction category
		''' </summary>
		Public Property INTERACTIONCATEGORYID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The interaction subcategory
		''' </summary>
		Public Property INTERACTIONSUBCATEGORYID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The time that the interaction is expected to start.
		''' </summary>
		Public Property EXPECTEDSTARTTIME As InArgument(Of Eltelix.DorveTec.HourMinute)

		''' <summary>
		''' The time that the interaction is expected to end.
		''' </summary>
		Public Property EXPECTEDENDTIME As InArgument(Of Eltelix.DorveTec.HourMinute)

		''' <summary>
		''' The id of the time zone entry that indicates what time zone that the interaction times are in.
		''' </summary>
		Public Property TIMEZONEENTRYID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The actual start time of the interaction.
		''' </summary>
		Public Property ACTUALSTARTTIME As InArgument(Of Eltelix.DorveTec.HourMinute)

		''' <summary>
		''' The actual end time of the interaction.
		''' </summary>
		Public Property ACTUALENDTIME As InArgument(Of Eltelix.DorveTec.HourMinute)

#End Region

#Region "Catalog Specifications"

		''' <summary>
		''' Returns name for the specification catalog
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' The name, description and record types below are what this activity publishes
				' for its form. They are literal strings, so keep them matching the form they
				' describe.
				Return "Interaction Batch Row Commit Add Form"
			End Get
		End Property

		''' <summary>
		''' Returns description for the specification catalog
		''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' Same text as the class summary, so change the two together.
                Return "Adds a interaction record to the system from a given batch."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Tied to ExecuteDataFormLoad, which loads without a context record id. Naming a
				' context record type here would need a load that passes contextRecordId.
				Return ""
			End Get
		End Property

#End Region

	End Class
End Namespace
