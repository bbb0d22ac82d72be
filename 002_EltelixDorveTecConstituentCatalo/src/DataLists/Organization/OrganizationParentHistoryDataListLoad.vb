' A workflow activity that loads the parent history rows of one organization. GetDataListRows
' reads the organization id from the context. It passes the id and the supplied web service
' provider to OrganizationParentHistoryDataList.GetRows and returns that array directly. No filter
' is taken. The overridden properties give the fixed catalog name, description and "Organization"
' context record type that describe this data list.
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
    ''' Loads records into a OrganizationParentHistoryDataListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "OrganizationParentHistoryDataList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class OrganizationParentHistoryDataListLoad
        Inherits DataListLoad(Of OrganizationParentHistoryDataListRow)

        ''' <summary>
        ''' The id of the organization whose parent history is requested. It must refer to an
        ''' organization record.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' Both inputs come from the caller: the provider as a parameter and the id from this
        ''' execution's activity context.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As OrganizationParentHistoryDataListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' No sorting or filtering happens here; the GetRows result is returned as is.
            Return OrganizationParentHistoryDataList.GetRows(provider, x_ContextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Parent History Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' The description string is returned verbatim, so any change to it changes the
                ' catalog metadata this activity reports.
                Return "Data list containg parent history records for an organization."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Organization"
            End Get
        End Property

    End Class

End Namespace
#End Region
