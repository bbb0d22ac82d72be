Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalInstitution


Namespace EditForms.EducationalInstitution
''' <summary>
''' This form is for editing an educational institution.
''' For internal use only.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalInstitutionEditForm (Save)")> _
Public NotInheritable Class EducationalInstitutionEditFormSave
    Inherits EditFormSave(Of EducationalInstitutionEditFormData)

    ''' <summary>
    ''' The Save and Load classes return identical name, description and record type, so both refer
    ''' to the same form; change them together. The Save class declares no arguments of its own, so
    ''' only these strings are set here.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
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

''' <summary>
''' This form is for editing an educational institution.
''' For internal use only.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationalInstitutionEditForm (Load)")> _
Public NotInheritable Class EducationalInstitutionEditFormLoad
    Inherits EditFormLoad(Of EducationalInstitutionEditFormData)

    ''' <summary>
    ''' Called when the data form is loaded in the CreateExecuteActivity() process.
    ''' Designers can over-ride this to allow for the returned form data to be altered
    ''' based on other input values (in other words, this gives the ability to "pre-
    ''' populate" the form with some values).
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalInstitutionEditFormData
        ' This call is unqualified, unlike the one in the history attribute activity, because none
        ' of the classes here is named EducationalInstitutionEditForm. Adding such a class would
        ' make this call bind to it.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalInstitution.EducationalInstitutionEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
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

''' <summary>
''' Sets the values of an EducationalInstitutionEditFormData variable based on a set of input values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationalInstitutionEditForm (Assign Values)")> _
Public NotInheritable Class EducationalInstitutionEditFormAssignValues
    Inherits FormDataAssignValues(Of EducationalInstitutionEditFormData)

    ''' <summary>
    ''' A form data field not listed as an argument here cannot be set by this activity.
    ''' </summary>
    Public Property NAME As InArgument(Of String)

    Public Property ISAFFILIATED As InArgument(Of Boolean?)

    ''' <summary>
    ''' Sets values from the designer-based activity on the passed in FormData.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As EducationalInstitutionEditFormData)
        ' Unbound arguments leave NAME and ISAFFILIATED as they were. A bound expression yielding
        ' Nothing clears the field, and for ISAFFILIATED that means no value rather than False.
        If Me.NAME.Expression IsNot Nothing Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If Me.ISAFFILIATED.Expression IsNot Nothing Then
            fd.ISAFFILIATED = Me.ISAFFILIATED.Get(context)
        End If
    End Sub

End Class

End Namespace
