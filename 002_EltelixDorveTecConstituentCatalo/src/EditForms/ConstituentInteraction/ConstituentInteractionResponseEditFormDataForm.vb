Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

#Region " ConstituentInteractionResponseEditFormClass "
	''' <summary>
	''' Edit form of an existing interaction response.
	''' </summary>
	<Designer(GetType(EditFormSaveDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionResponseEditForm (Save)")> _
	Public NotInheritable Class ConstituentInteractionResponseEditFormSave
		Inherits EditFormSave(Of ConstituentInteractionResponseEditFormData)

		''' <summary>
		''' The Save activity adds no arguments. Its three catalog strings match the Load and
		''' combined activities word for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Interaction Response Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add and edit interaction responses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type is "Constituent Interaction", the same as the interaction edit
				' form's, not a separate response type.
				Return "Constituent Interaction"
			End Get
		End Property
	End Class


	''' <summary>        
	''' Edit form of an existing interaction response.
	''' </summary>
	<Designer(GetType(EditFormLoadDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInteractionResponseEditForm (Load)")> _
	Public NotInheritable Class ConstituentInteractionResponseEditFormLoad
		Inherits EditFormLoad(Of ConstituentInteractionResponseEditFormData)

		''' <summary>
		''' Executes the code to load the data.  We return a ConstituentInteractionResponseEditFormData instance.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionResponseEditFormData
			' Here we use the 'static' LoadData(...) method defined on the dataform object itself.  This is the 'recommended'
			' way of doing things, but you are free to 'load' the data from wherever you want.  Just call this custom code to
			' instantiate and populate your data form data instance.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.ConstituentInteractionResponseEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Each class keeps its own copy of these strings, so a change in one class alone makes the
		''' three activities read differently.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Interaction Response Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add and edit interaction responses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction"
			End Get
		End Property
	End Class


	''' <summary>
	''' Extension for FormDataAssignValues activity that populates the interaction response
	''' edit form template data form with the activity InArguments values. 
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionResponseEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentInteractionResponseEditFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentInteractionResponseEditFormData)

		''' <summary>
		''' This activity declares no InArguments, so it changes no field of the response form data.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionResponseEditFormData)
		End Sub
	End Class


#End Region

#Region " ConstituentInteractionResponseEditForm data form "

	''' <summary>
	''' Edit form of an existing interaction response.
	''' </summary>
	<Designer(GetType(EditFormDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionResponseEditForm")> _
	Public NotInheritable Class ConstituentInteractionResponseEditForm
		Inherits EditForm(Of ConstituentInteractionResponseEditFormData)

		''' <summary>
		''' With no InArguments and an empty body, this activity sets no field from workflow values.
		''' It only loads the response form.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentInteractionResponseEditFormData)
		End Sub


		''' <summary>
		''' Executes the custom code to load the data.  We return a ConstituentInteractionResponseEditFormData instance.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionResponseEditFormData
			' Here we use the 'static' LoadData(...) method defined on the dataform object itself.  This is the 'recommended'
			' way of doing things, but you are free to 'load' the data from wherever you want.  Just call this custom code to
			' instantiate and populate your data form data instance.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.ConstituentInteractionResponseEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' These are the same three strings as the Save and Load activities above.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Interaction Response Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add and edit interaction responses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction"
			End Get
		End Property
	End Class

#End Region

End Namespace
