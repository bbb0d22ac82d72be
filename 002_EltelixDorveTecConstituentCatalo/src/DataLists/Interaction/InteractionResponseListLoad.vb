' A workflow activity that loads the response rows for one interaction. GetDataListRows reads only
' the context record id from the workflow, with no filter argument. It passes that id and the
' supplied web service provider to InteractionResponseList.GetRows and returns the resulting array
' directly. The overridden properties report fixed catalog metadata: name, description and the
' "Interaction" context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Interaction
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Interaction

    ''' <summary>
    ''' Loads records into a InteractionResponseListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "InteractionResponseList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionResponseListLoad
        Inherits DataListLoad(Of InteractionResponseListRow)

        ''' <summary>
        ''' The only input. This list has no filter data, so every response GetRows returns for the
        ''' interaction comes back.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' The provider comes from the caller, and the id is read from this execution's context, so
        ''' the override keeps no state between runs.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As InteractionResponseListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' The GetRows result is returned as is, with no post-processing.
            Return InteractionResponseList.GetRows(provider, x_ContextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Response List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all responses for a given interaction."
            End Get
        End Property

        ''' <summary>
        ''' States that ContextRecordId must hold an interaction id.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Interaction"
            End Get
        End Property

    End Class

End Namespace
#End Region
