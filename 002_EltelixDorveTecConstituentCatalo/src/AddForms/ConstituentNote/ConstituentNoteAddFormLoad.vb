' Workflow activity that loads the add form for a note on a constituent. ExecuteDataFormLoad gets
' the form data from the web-service provider for one context record and returns it unchanged. The
' CatalogSpec properties give fixed labels and name Constituent as the context record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote
Namespace AddForms.ConstituentNote
	<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentNoteAddForm (Load)")> _
	Public NotInheritable Class ConstituentNoteAddFormLoad
	Inherits AddFormLoad(Of ConstituentNoteAddFormData)

		''' <summary>
		''' contextRecordId is passed to LoadData together with the provider, so the form data
		''' loaded depends on which record the workflow supplies. The CatalogSpecContextRecordType
		''' below names that record as a Constituent.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentNoteAddFormData
			Dim fd As ConstituentNoteAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote.ConstituentNoteAddForm.LoadData(provider, contextRecordId)
			Return fd
		End Function

		''' <summary>
		''' These labels are identical to the ones in ConstituentNoteAddFormSave, so the load and
		''' save activities describe the same form.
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

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
