' Wraps the educational institution edit form as a workflow activity built on EditForm(Of
' EducationalInstitutionEditFormData). ExecuteDataFormLoad fetches the record's form data through
' the web API client's LoadData. AssignValuesToFormData then overwrites only the fields whose
' workflow arguments are bound. The three catalog properties return fixed text describing the
' form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalInstitution

Namespace EditForms.EducationalInstitution
<Designer(GetType(EditFormDesigner)),
 GeneratedCode("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalInstitutionEditForm")>
Public NotInheritable Class EducationalInstitutionEditForm
    Inherits EditForm(Of EducationalInstitutionEditFormData)

    Public Property NAME As InArgument(Of String)
    Public Property ISAFFILIATED As InArgument(Of Boolean?)

    ''' <summary>
    ''' An argument with no expression leaves its field as loaded. A bound expression that yields
    ''' Nothing still writes Nothing, so binding ISAFFILIATED to a null value clears it, while
    ''' leaving it unbound keeps a loaded True.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EducationalInstitutionEditFormData)
        Dim a As Activity = NAME.Expression
        If a IsNot Nothing Then fd.NAME = NAME.Get(context)
        a = ISAFFILIATED.Expression
        If a IsNot Nothing Then fd.ISAFFILIATED = ISAFFILIATED.Get(context)
        '-------VALUE SETS-------
        Dim ua As Boolean?
    End Sub

    ''' <summary>
    ''' Delegates to the client class of the same name in the WebApiClient namespace, passing
    ''' provider and recordId through unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EducationalInstitutionEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalInstitution.EducationalInstitutionEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Educational Institution Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing an educational institution."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational Institution"
        End Get
    End Property
End Class
End Namespace
