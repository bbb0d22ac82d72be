' Save-side workflow activity for the add form that creates a notification on a constituent note.
' It overrides only the CatalogSpec label properties and relies on AddFormSave, closed over
' ConstituentNoteNotificationAddFormData, for the rest.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification
Namespace AddForms.ConstituentNoteNotification
	''' <summary>
	''' The toolbox attribute supplies the save icon and the "(Save)" display name used in the
	''' activity toolbox.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteNotificationAddForm (Save)")> _
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentNoteNotificationAddFormSave
	Inherits AddFormSave(Of ConstituentNoteNotificationAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Note Notification Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Adds a new constituent note notification."
			End Get
		End Property

		''' <summary>
		''' The record type is the notification itself. The context record type below is a different
		''' record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Note Notification"
			End Get
		End Property

        ''' <summary>
        ''' The context record type is Constituent Note rather than Constituent, so this form works
        ''' under a note, not directly under a constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent Note"
            End Get
        End Property
	End Class
End Namespace
