' A workflow activity that only loads the batch-row commit edit form data for a record id. It has
' no arguments to write over the loaded values. The loading is passed to the web-service client,
' and the fixed catalog strings identify the spec to the inherited EditFormLoad behaviour.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Namespace EditForms.Constituent
    ''' <summary>
    ''' Edits a constituent record in the system from a given batch. 
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentUpdateBatchRowCommitEditForm (Load)")>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentUpdateBatchRowCommitEditFormLoad
        Inherits EditFormLoad(Of ConstituentUpdateBatchRowCommitEditFormData)

        ''' <summary>
        ''' The provider and recordId come from the inherited load behaviour. This override only
        ''' chooses which client call turns them into form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext,
                                            provider As DorveTecWebServiceProvider,
                                            recordId As String) As ConstituentUpdateBatchRowCommitEditFormData

            ' The client's result is returned unchanged, so whatever LoadData gives back or throws
            ' reaches the caller as it is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditForm.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' The name, description and record type match the Save activity character for character,
        ''' so the pair refer to the same catalog spec. Change them together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Update Batch Row Commit Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a constituent record in the system from a given batch. "
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
