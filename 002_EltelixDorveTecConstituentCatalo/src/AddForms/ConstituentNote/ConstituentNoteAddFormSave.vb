' Save-side workflow activity for the constituent note add form. It overrides only the CatalogSpec
' label properties and takes everything else from AddFormSave, closed over
' ConstituentNoteAddFormData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote
Namespace AddForms.ConstituentNote
	''' <summary>
	''' The toolbox attribute gives this activity the save icon and the "(Save)" display name, which
	''' keeps it apart from the load activity for the same form in the toolbox.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteAddForm (Save)")> _
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentNoteAddFormSave
	Inherits AddFormSave(Of ConstituentNoteAddFormData)

		''' <summary>
		''' The name, description and record types match ConstituentNoteAddFormLoad word for word,
		''' so both activities are labelled as the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Note Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a constituent note."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Note"
			End Get
		End Property

        ''' <summary>
        ''' The context record type is Constituent, the same as in the load activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
