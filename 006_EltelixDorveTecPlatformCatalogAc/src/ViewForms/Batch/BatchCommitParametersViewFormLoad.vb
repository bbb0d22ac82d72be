Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.Batch

    ''' <summary>
    ''' The Batch Commit Parameters View Form load activity itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BatchCommitParametersViewForm (Load)")> _
    <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
    Public NotInheritable Class BatchCommitParametersViewFormLoad
        ' Inherits from a generic form
        Inherits ViewFormLoad(Of WebApiClient.ViewForms.Batch.BatchCommitParametersViewFormData)

        ''' <summary>
        ''' Loads the commit parameters for one batch record. The return type must match the generic
        ''' argument given to ViewFormLoad above.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad( _
            ByVal context As System.Activities.CodeActivityContext, _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal recordId As String _
        ) As WebApiClient.ViewForms.Batch.BatchCommitParametersViewFormData

            ' The type here must stay the same as the ViewFormLoad type argument, or the override
            ' no longer matches.
            Dim results As WebApiClient.ViewForms.Batch.BatchCommitParametersViewFormData

            ' Call the web service to get the data
            results = WebApiClient.ViewForms.Batch.BatchCommitParametersViewForm.LoadData(provider, recordId)

            ' The result of LoadData is handed back unchanged, and recordId is passed through as
            ' given.
            Return results

        End Function


        ''' <summary>
        ''' A message expressing this activity's name.
        ''' </summary>
        ''' <value>A message representing this activity's name.</value>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Returned verbatim as the spec name. The toolbox label in the class attribute is
                ' a separate string and does not follow changes here.
                Return "Batch Commit Parameters View Form"
            End Get
        End Property

        ''' <summary>
        ''' A message expressing this activity's description.
        ''' </summary>
        ''' <value>A message representing this activity's description.</value>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Displays parameter information for a batch."
            End Get
        End Property

        ''' <summary>
        ''' Represents the record type of this activity.
        ''' </summary>
        ''' <value>The record type of this activity.</value>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' Both batch view forms in this namespace report this same record type.
                Return "Batch"
            End Get
        End Property

    End Class
End Namespace
