Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

#Region " EditFormSave ConstituentInteractionEditForm data form "

	''' <summary>
	''' Edit form for an existing ConstituentInteraction.
	''' </summary>
	<Designer(GetType(EditFormSaveDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm (Save)")> _
	Public NotInheritable Class InteractionEditFormSave
		Inherits EditFormSave(Of InteractionEditFormData)

		''' <summary>
		''' The Save activity has no arguments of its own. Its three strings match those of the Load
		''' activity below, each held as a separate copy.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit form for an interaction."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' This is the same record type string as the interaction response forms use.
				Return "Constituent Interaction"
			End Get
		End Property
	End Class


	''' <summary>        
	''' Activity for loading ConstituentInteraction data form.
	''' </summary>
	<Designer(GetType(EditFormLoadDesigner)),
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionEditForm (Load)")> _
	Public NotInheritable Class InteractionEditFormLoad
		Inherits EditFormLoad(Of InteractionEditFormData)

		''' <summary>
		''' Executes the code to load the data.  We return an InteractionEditFormData instance.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As InteractionEditFormData
			' Here we use the 'static' LoadData(...) method defined on the dataform object itself.  This is the 'recommended'
			' way of doing things, but you are free to 'load' the data from wherever you want.  Just call this custom code to
			' instantiate and populate your data form data instance.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Keep these equal to the Save activity's strings above, since changing only one copy
		''' makes the two activities read differently.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Edit Form"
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

#End Region

End Namespace
