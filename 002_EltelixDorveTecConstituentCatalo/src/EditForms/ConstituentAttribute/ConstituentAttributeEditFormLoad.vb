' Workflow activity that loads constituent attribute form data for one record ID so later workflow
' steps can read or change it.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute

Namespace EditForms.ConstituentAttribute

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAttributeEditForm (Load)")> _
	Public NotInheritable Class ConstituentAttributeEditFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of ConstituentAttributeEditFormData)

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentAttributeEditFormData

			' Fully qualified to reach the client class's shared LoadData; the provider and record
			' ID pass through untouched and the loaded data is returned without change.
			Dim d As ConstituentAttributeEditFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm.LoadData(provider, recordId)

			Return d
		End Function

		''' <summary>
		''' The same three descriptor strings appear in the attribute save activity, tying both
		''' steps to one catalog form.
		''' </summary>
		Public Overrides Readonly Property CatalogSpecName As String
			Get
				Return "Constituent Attribute Edit Form"
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecDescription As String
			Get
				Return "Edits an attribute on a constituent record."
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attribute"
			End Get

		End Property


	End Class

End Namespace
