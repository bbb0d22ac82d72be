' The save counterpart of the batch-row commit load activity. It adds no logic of its own and
' leaves saving to the inherited EditFormSave behaviour. It supplies only the catalog strings.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Namespace EditForms.Constituent
    ''' <summary>
    ''' Edits a constituent record in the system from a given batch. 
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowCommitEditForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class ConstituentUpdateBatchRowCommitEditFormSave
        Inherits EditFormSave(Of ConstituentUpdateBatchRowCommitEditFormData)

        ''' <summary>
        ''' These values must stay the same as in the Load activity, including the description's
        ''' trailing space, so both activities name the same spec.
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

        ''' <summary>
        ''' The record type is "Constituent", as in the Load activity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property


    End Class
End Namespace
