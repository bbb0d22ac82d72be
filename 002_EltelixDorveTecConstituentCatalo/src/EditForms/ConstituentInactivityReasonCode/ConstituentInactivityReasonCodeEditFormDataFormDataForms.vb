Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInactivityReasonCode

Namespace EditForms.ConstituentInactivityReasonCode

#Region " EditFormSave Constituent Inactivity Reason Code data form "

	''' <summary>
	''' Edit form for an instance of an existing ConstituentInactivityReasonCode.
	''' </summary>
	<Designer(GetType(EditFormSaveDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactivityReasonCodeEditForm (Save)")> _
	Public NotInheritable Class ConstituentInactivityReasonCodeEditFormSave
		Inherits EditFormSave(Of ConstituentInactivityReasonCodeEditFormData)

		''' <summary>
		''' The Save activity has no arguments of its own and differs from the Load activity only in
		''' its base class. Its three catalog strings match those of the Load and combined
		''' activities word for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Inactivity Reason Code Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits an existing constituent inactivity reason code."
			End Get
		End Property

		''' <summary>
		''' The same record type string is returned by the other two record type properties in this
		''' file.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Inactivity Reason Code"
			End Get
		End Property
	End Class

#End Region

#Region " EditFormLoad Constituent Inactivity Reason Code data form "

	''' <summary>        
	''' Activity for loading an instance of the ConstituentInactivityReasonCode edit form. This takes a recordId and returns data for that
	''' form that can be modified and saved.
	''' </summary>
	<Designer(GetType(EditFormLoadDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInactivityReasonCodeEditForm (Load)")> _
	Public NotInheritable Class ConstituentInactivityReasonCodeEditFormLoad
		Inherits EditFormLoad(Of ConstituentInactivityReasonCodeEditFormData)

		''' <summary>
		''' Executes the code to load the data.  We return a ConstituentInactivityReasonCodeEditFormData instance.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentInactivityReasonCodeEditFormData
			' Here we use the 'static' LoadData(...) method defined on the dataform object itself.  This is the 'recommended'
			' way of doing things, but you are free to 'load' the data from wherever you want.  Just call this custom code to
			' instantiate and populate your data form data instance.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' These are the same name, description and record type as the Save and combined
		''' activities, so the three read the same wherever they are shown.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Inactivity Reason Code Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits an existing constituent inactivity reason code."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Inactivity Reason Code"
			End Get
		End Property
	End Class

#End Region

#Region " ConstituentInactivityReasonCodeEditForm assign values extension "

	''' <summary>
	''' Extension for FormDataAssignValues activity that populates the ConstituentInactivityReasonCode
	''' edit form template data form with the activity InArguments values.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInactivityReasonCodeEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentInactivityReasonCodeEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentInactivityReasonCodeEditFormData)

		''' <summary>
		''' ConstituentInactivityReasonCode code
		''' </summary>
		Public Property CODE As InArgument(Of String)

		''' <summary>
		''' Description
		''' </summary>
		Public Property DESCRIPTION As InArgument(Of String)

		''' <summary>
		''' Assigns values from the properties to the data form data bound.
		''' </summary>
		''' <param name="context">The activity context.</param>
		''' <param name="fd">The form data to assign values from.</param>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInactivityReasonCodeEditFormData)
			' An argument is copied only when it is bound to an expression, so an unbound CODE or
			' DESCRIPTION keeps the value loaded for the record. A bound expression that yields
			' Nothing writes Nothing.
			If (CODE.Expression IsNot Nothing) Then
				fd.CODE = CODE.Get(context)
			End If
			If (DESCRIPTION.Expression IsNot Nothing) Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
		End Sub
	End Class

#End Region

#Region " ConstituentInactivityReasonCodeEditForm data form "

	''' <summary>
	''' Handles the same form as the separate Load, Assign Values and Save activities in this file,
	''' with loading and argument assignment in one activity.
	''' </summary>
	<Designer(GetType(EditFormDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactivityReasonCodeEditForm")> _
	Public NotInheritable Class ConstituentInactivityReasonCodeEditForm
		Inherits EditForm(Of ConstituentInactivityReasonCodeEditFormData)

		''' <summary>
		''' ConstituentInactivityReasonCode code
		''' </summary>
		Public Property CODE As InArgument(Of String)

		''' <summary>
		''' Description
		''' </summary>
		Public Property DESCRIPTION As InArgument(Of String)

		''' <summary>
		''' Assigns values from the properties to the data form data bound.
		''' </summary>
		''' <param name="context">The activity context.</param>
		''' <param name="fd">The form data to assign values from.</param>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInactivityReasonCodeEditFormData)
			' These are the same two assignments as in the Assign Values activity above. A field
			' added to one class belongs in the other too, or the two activities fill the form
			' differently.
			If (CODE.Expression IsNot Nothing) Then
				fd.CODE = CODE.Get(context)
			End If
			If (DESCRIPTION.Expression IsNot Nothing) Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
		End Sub

		''' <summary>
		''' Executes the custom code to load the data.  We return a ConstituentInactivityReasonCodeEditFormData instance.
		''' </summary>
		''' <param name="provider">The DorveTecWebService provider</param>
		''' <param name="recordId">The record ID of the instance being edited.</param>
		''' <returns>The ConstituentInactivityReasonCodeEditFormData form data</returns>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInactivityReasonCodeEditFormData
			' Here we use the 'static' LoadData(...) method defined on the dataform object itself.  This is the 'recommended'
			' way of doing things, but you are free to 'load' the data from wherever you want.  Just call this custom code to
			' instantiate and populate your data form data instance.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Each class returns its own copy of these strings, so changing them here alone makes this
		''' activity differ from the Save and Load ones above.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Inactivity Reason Code Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits an existing constituent inactivity reason code."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Inactivity Reason Code"
			End Get
		End Property
	End Class

#End Region

End Namespace
