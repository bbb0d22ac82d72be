' Exposes the volunteer constituency edit form as workflow activities: a Save step, a Load step,
' an Assign Values step, and a combined Form activity that holds both the load and assign
' overrides. Loading fetches the form data through the WebApiClient LoadData call for a record ID.
' Assigning copies only the date arguments that were bound onto that form data object. Save adds
' only catalog metadata and relies on its EditFormSave base for the rest. All four classes return
' the same three catalog strings, so each activity reports the same spec name, description and
' record type.
#Region "Imports"

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace EditForms.VolunteerDateRange

#Region "Save"

''' <summary>
''' Overrides only the catalog metadata properties; no load, assign or save logic is written here,
''' so the actual save is carried out by EditFormSave for this form data type.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "VolunteerConstituencyEditForm (Save)")>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class VolunteerConstituencyEditFormSave
    Inherits EditFormSave(Of Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

#Region "Overrides"

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Volunteer Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit a volunteer constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Volunteer date range"
        End Get
    End Property

#End Region

End Class

#End Region

#Region "Load"

''' <summary>
''' Its one piece of behaviour is ExecuteDataFormLoad; the remaining members repeat the metadata
''' strings used by the other classes in this file.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "VolunteerConstituencyEditForm (Load)")>
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class VolunteerConstituencyEditFormLoad
    Inherits EditFormLoad(Of Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

#Region "Overrides"

    ''' <summary>
    ''' Passes the provider and record ID unchanged to the WebApiClient LoadData call and returns
    ''' that object as is, with no check or reshaping here, so a null or empty recordId reaches
    ''' LoadData unaltered.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData

        Dim fd As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData = Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditForm.LoadData(provider, recordId)
        Return fd

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Volunteer Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit a volunteer constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Volunteer date range"
        End Get
    End Property

#End Region

End Class

#End Region

#Region "AssignValues"

''' <summary>
''' Writes workflow argument values into form data it is given, without loading or saving anything
''' itself.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "VolunteerConstituencyEditForm (Assign Values)")>
Public NotInheritable Class VolunteerConstituencyEditFormAssignValues
    Inherits FormDataAssignValues(Of Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

#Region "Arguments"

    ''' <summary>
    ''' Nullable, so a bound expression can produce Nothing and blank the start date rather than
    ''' being forced to supply a value.
    ''' </summary>
    Public Property DATEFROM() As InArgument(Of Nullable(Of Date))

    Public Property DATETO() As InArgument(Of Nullable(Of Date))

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Checks Expression rather than the value, so an argument with no expression leaves the field
    ''' alone, while a bound expression that yields Nothing clears the field. For example, with
    ''' DATETO bound to 31 Dec and DATEFROM unbound, the loaded DATEFROM is kept and DATETO becomes
    ''' 31 Dec.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

        If (DATEFROM.Expression IsNot Nothing) Then fd.DATEFROM = DATEFROM.Get(context)
        If (DATETO.Expression IsNot Nothing) Then fd.DATETO = DATETO.Get(context)
    End Sub

#End Region

End Class

#End Region

#Region "Form"

''' <summary>
''' Combines the Load and Assign Values behaviour in one activity, with the same two date arguments
''' and the same catalog strings.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "VolunteerConstituencyEditForm")>
Public NotInheritable Class VolunteerConstituencyEditForm
    Inherits EditForm(Of Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

#Region "Arguments"

    Public Property DATEFROM() As InArgument(Of Nullable(Of Date))

    Public Property DATETO() As InArgument(Of Nullable(Of Date))

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Uses the same expression-bound rule as the Assign Values activity, so unbound dates keep
    ''' whatever value the form data already had.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData)

        If (DATEFROM.Expression IsNot Nothing) Then fd.DATEFROM = DATEFROM.Get(context)
        If (DATETO.Expression IsNot Nothing) Then fd.DATETO = DATETO.Get(context)
    End Sub

    ''' <summary>
    ''' Uses the same LoadData call as the Load activity and returns its data unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData

        Dim fd As Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditFormData = Catalog.WebApiClient.EditForms.VolunteerDateRange.VolunteerConstituencyEditForm.LoadData(provider, recordId)
        Return fd

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Volunteer Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit a volunteer constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Volunteer date range"
        End Get
    End Property

#End Region

End Class

#End Region

End Namespace
