' Defines a workflow activity that fetches the starting
' ConstituentDataReviewAddressDeleteDataFormData from the web API client for a context record. It
' describes the form through its catalog spec properties. Unlike the correspondence forms, its
' context record type is Address and its record type is the data review rollback. The same four
' strings appear in the matching Save activity.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentDataReviewRollback

<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewAddressDeleteDataForm (Load)")> _
Public NotInheritable Class ConstituentDataReviewAddressDeleteDataFormLoad
    Inherits AddFormLoad(Of ConstituentDataReviewAddressDeleteDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewAddressDeleteDataFormData
        ' The workflow context is unused; only the provider and contextRecordId are passed on.
        ' Global qualification keeps the name from resolving to this project's own AddForms
        ' namespace.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback.ConstituentDataReviewAddressDeleteDataForm.LoadData(provider, contextRecordId)
    End Function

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

    ''' <summary>
    ''' Changing any of these strings here but not in the Save activity would leave the two
    ''' describing different forms.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Address"
        End Get
    End Property

End Class

End Namespace
