' A workflow activity that loads the merger history rows of one organization. GetDataListRows
' reads the organization id from the workflow context. It calls
' OrganizationMergerHistoryDataList.GetRows with that id and the provider it was given, and
' returns the rows unchanged. There is no filter argument. The overridden properties supply the
' constant catalog name, description and "Organization" context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Organization
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Organization

    ''' <summary>
    ''' Loads records into a OrganizationMergerHistoryDataListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "OrganizationMergerHistoryDataList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class OrganizationMergerHistoryDataListLoad
        Inherits DataListLoad(Of OrganizationMergerHistoryDataListRow)

        ''' <summary>
        ''' The id of the organization whose mergers are listed. It is the only value sent to
        ''' GetRows besides the provider.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' The id is read from the context passed to this call, so nothing is cached between
        ''' executions.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As OrganizationMergerHistoryDataListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' The array from GetRows is the activity's output, without further processing.
            Return OrganizationMergerHistoryDataList.GetRows(provider, x_ContextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Merger History Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List of all mergers for selected organization."
            End Get
        End Property

        ''' <summary>
        ''' Declares that ContextRecordId identifies an organization.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Organization"
            End Get
        End Property

    End Class

End Namespace
#End Region
