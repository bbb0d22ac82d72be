Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction

Namespace AddForms.Interaction

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAddForm2"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
	Public NotInheritable Class InteractionAddForm2
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of InteractionAddForm2Data)

        Public Property INTERACTIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property OBJECTIVE As System.Activities.InArgument(Of String)

        Public Property FUNDRAISERID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property EXPECTEDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

		Public Property ACTUALDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

		Public Property STATUSCODE As System.Activities.InArgument(Of InteractionAddForm2Data.STATUSCODEVALUES)

		Public Property COMMENT As System.Activities.InArgument(Of String)

		Public Property EVENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property INTERACTIONCATEGORYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property INTERACTIONSUBCATEGORYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property SELECTEDCONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property EXPECTEDSTARTTIME As System.Activities.InArgument(Of HourMinute)

		Public Property EXPECTEDENDTIME As System.Activities.InArgument(Of HourMinute)

        Public Property ISALLDAYEVENT As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property TIMEZONEENTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ACTUALSTARTTIME As System.Activities.InArgument(Of HourMinute)

		Public Property ACTUALENDTIME As System.Activities.InArgument(Of HourMinute)

		
		''' <summary>
		''' Assign values to dataform property values based on values assigned to argument
		''' properties in the workflow
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionAddForm2Data)
			
			If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then
				fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
			End If
			
			If Me.OBJECTIVE.Expression IsNot Nothing Then
				fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
			End If
			
			If Me.FUNDRAISERID.Expression IsNot Nothing Then
				fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
			End If
			
			If Me.EXPECTEDDATE.Expression IsNot Nothing Then
				fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
			End If
			
			If Me.ACTUALDATE.Expression IsNot Nothing Then
				fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
			End If
			
			If Me.STATUSCODE.Expression IsNot Nothing Then
				fd.STATUSCODE = Me.STATUSCODE.Get(context)
			End If
			
			If Me.COMMENT.Expression IsNot Nothing Then
				fd.COMMENT = Me.COMMENT.Get(context)
			End If
			
			If Me.EVENTID.Expression IsNot Nothing Then
				fd.EVENTID = Me.EVENTID.Get(context)
			End If
			
			If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
			End If
			
			If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
				fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
			End If
			
			If Me.SELECTEDCONSTITUENTID.Expression IsNot Nothing Then
				fd.SELECTEDCONSTITUENTID = Me.SELECTEDCONSTITUENTID.Get(context)
			End If
			
			If Me.EXPECTEDSTARTTIME.Expression IsNot Nothing Then
				fd.EXPECTEDSTARTTIME = Me.EXPECTEDSTARTTIME.Get(context)
			End If
			
			If Me.EXPECTEDENDTIME.Expression IsNot Nothing Then
				fd.EXPECTEDENDTIME = Me.EXPECTEDENDTIME.Get(context)
			End If
			
			If Me.ISALLDAYEVENT.Expression IsNot Nothing Then
				fd.ISALLDAYEVENT = Me.ISALLDAYEVENT.Get(context)
			End If
			
			If Me.TIMEZONEENTRYID.Expression IsNot Nothing Then
				fd.TIMEZONEENTRYID = Me.TIMEZONEENTRYID.Get(context)
			End If
			
			If Me.ACTUALSTARTTIME.Expression IsNot Nothing Then
				fd.ACTUALSTARTTIME = Me.ACTUALSTARTTIME.Get(context)
			End If
			
			If Me.ACTUALENDTIME.Expression IsNot Nothing Then
				fd.ACTUALENDTIME = Me.ACTUALENDTIME.Get(context)
			End If
			
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionAddForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionAddForm2.LoadData(provider, contextRecordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String 
			Get
				Return "Interaction Add Form 2"
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String 
			Get
				Return "Add dataform for interaction records. "
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String 
			Get
				Return "Interaction"
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String 
			Get
				Return "Constituent"
			End Get
		End Property 

	End Class
	
End Namespace
