#Region "Using directives"
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports WebApiClient = Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ScheduledBusinessProcessesToRunDataList (Load)"), Designer(GetType(DataListLoadDesigner))>
    Public NotInheritable Class ScheduledBusinessProcessesToRunDataListLoad
        Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataListRow)

        ' Arguments
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataListRow()
            Dim filter = Me.FilterData.Get(activityContext)

            Dim results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataList.GetRows(provider, filter)

            Return results
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Scheduled Business Processes To Run Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns business processes that are schedules to be run now."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ScheduledBusinessProcessesToRunDataList (Filter Assign Values)")>
    Public NotInheritable Class ScheduledBusinessProcessesToRunDataListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataListFilterData)

        Public Property LOCKSELECTEDSCHEDULES As InArgument(Of Nullable(Of Boolean))

        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ScheduledBusinessProcessesToRunDataListFilterData)

            If Me.LOCKSELECTEDSCHEDULES.Expression IsNot Nothing Then
                fd.LOCKSELECTEDSCHEDULES = Me.LOCKSELECTEDSCHEDULES.Get(context)
            End If

        End Sub
    End Class
End Namespace
