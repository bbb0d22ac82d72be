' A workflow activity that loads the response rows of one response category. GetDataListRows reads
' the category id and an optional ResponseListFilterData from the workflow context. It hands both,
' with the provider it receives, to ResponseList.GetRows and returns that array directly. The
' filter is typically set up by ResponseListFilterAssignValues. The overridden properties return
' fixed catalog metadata, with "Response Category" as the context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ResponseCategory
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.ResponseCategory

    ''' <summary>
    ''' Loads records into a ResponseListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ResponseList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ResponseListLoad
        Inherits DataListLoad(Of ResponseListRow)

        ''' <summary>
        ''' Holds the id of a response category, matching CatalogSpecContextRecordType below.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' Forwarded to GetRows exactly as read from the context, including its INCLUDEINACTIVE
        ''' setting.
        ''' </summary>
        Public Property FilterData As InArgument(Of ResponseListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ResponseListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)
            Dim x_FilterData As ResponseListFilterData = Me.FilterData.Get(activityContext)

            ' The activity adds no filtering of its own; the GetRows result is returned unchanged.
            Return ResponseList.GetRows(provider, x_ContextRecordId, x_FilterData)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Response List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all responses for a given category."
            End Get
        End Property

        ''' <summary>
        ''' States that ContextRecordId refers to a response category, not to an interaction.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Response Category"
            End Get
        End Property

    End Class

End Namespace
#End Region
