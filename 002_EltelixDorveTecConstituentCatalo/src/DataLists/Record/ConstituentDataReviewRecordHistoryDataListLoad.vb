' A workflow activity that loads the history rows of a single constituent data review record.
' GetDataListRows reads the record id from the workflow context. It calls
' ConstituentDataReviewRecordHistoryDataList.GetRows with that id and the provider it receives,
' then returns the array unchanged. This list takes no filter data. The read-only properties
' expose the constant catalog name, description and the "Record" context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Record
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Record

    ''' <summary>
    ''' Loads records into a ConstituentDataReviewRecordHistoryDataListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentDataReviewRecordHistoryDataList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentDataReviewRecordHistoryDataListLoad
        Inherits DataListLoad(Of ConstituentDataReviewRecordHistoryDataListRow)

        ''' <summary>
        ''' The id of the record whose history is listed. It is the sole input apart from the
        ''' provider.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        ''' <summary>
        ''' The override stores nothing. Each call reads the id afresh from the given context and
        ''' makes one GetRows call.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentDataReviewRecordHistoryDataListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)

            ' The returned array is passed through without any filtering.
            Return ConstituentDataReviewRecordHistoryDataList.GetRows(provider, x_ContextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Data Review Record History Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Shows the complete record history of a single record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' Names "Record" as the record type that ContextRecordId must identify.
                Return "Record"
            End Get
        End Property

    End Class

End Namespace
#End Region
