Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentDataReviewRollback

''' <summary>
''' Save step for the data review address delete form. Its record type is the rollback, not the
''' address.
''' </summary>
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressDeleteDataForm (Save)")> _
Public NotInheritable Class ConstituentDataReviewAddressDeleteDataFormSave
    Inherits AddFormSave(Of ConstituentDataReviewAddressDeleteDataFormData)

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Data Review Address Delete Data Form"
        End Get
    End Property

    ''' <summary>
    ''' The data form template description, used to describe the data form template.
    ''' </summary>
    ''' <value>The description for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes an address via the constituent data review, adding a record of the rollback."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Data Review Rollback"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' The context record is the address being deleted, not the constituent, so the id
            ' handed to this form must be an address id.
            Return "Address"
        End Get
    End Property

End Class

End Namespace
