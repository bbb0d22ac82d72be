' Workflow activity for the volunteer constituency add form: it loads the form data for a given
' record through the web API client, then lets the workflow override DATEFROM and DATETO. The load
' forwards contextRecordId, and the catalog context record type is Constituent. Only date
' arguments bound in the workflow replace the loaded values. It mirrors the staff constituency
' activity apart from its data type and catalog strings.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.VolunteerConstituency
Imports Eltelix.DorveTec.Application
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.VolunteerConstituency

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "VolunteerConstituencyAddForm")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> Public NotInheritable Class VolunteerConstituencyAddForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of VolunteerConstituencyAddFormData)

        Public Property DATEFROM() As InArgument(Of Nullable(Of DateTime))

        Public Property DATETO() As InArgument(Of Nullable(Of DateTime))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As VolunteerConstituencyAddFormData)

            ' Each date is copied only when its argument is bound. A bound expression that yields
            ' Nothing clears the date, while an unbound one keeps the loaded value, so either date
            ' can be set alone.
            If Not(DATEFROM.Expression Is Nothing) Then
                fd.DATEFROM = DATEFROM.Get(context)
            End If

            If Not(DATETO.Expression Is Nothing) Then
                fd.DATETO = DATETO.Get(context)
            End If
        End Sub

		Protected Overrides Function ExecuteDataFormLoad(ByVal context as System.Activities.CodeActivityContext, ByVal provider as DorveTecWebServiceProvider, ByVal contextRecordId as String) as VolunteerConstituencyAddFormData
			' contextRecordId is forwarded unchanged, so the loaded data depends on the record it
			' names. Global stops the name from binding to this activity class, which shares it.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.VolunteerConstituency.VolunteerConstituencyAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Volunteer Constituency Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a volunteer constituency to a constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Volunteer Constituency"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
