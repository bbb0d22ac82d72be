Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

''' <summary>
''' Save step for the correspondence add-form. It adds no logic of its own, so the form it works on
''' is picked only by the catalog properties below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceAddForm (Save)")> _
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ConstituentCorrespondenceAddFormSave
    Inherits AddFormSave(Of ConstituentCorrespondenceAddFormData)

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' Must stay identical to the template name in the Load and combined activities for
            ' this form.
            Return "Constituent Correspondence Add Form"
        End Get
    End Property

    ''' <summary>
    ''' The data form template description, used to describe the data form template.
    ''' </summary>
    ''' <value>The description for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add correspondence record for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' The record id handed to this form is a constituent's.
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
