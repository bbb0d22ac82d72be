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

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "QueueProcessStatusList (Load)"), Designer(GetType(DataListLoadDesigner))>
    Public NotInheritable Class QueueProcessStatusListLoad
        Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListRow)

        ' Arguments
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListRow()
            Dim filter = Me.FilterData.Get(activityContext)

            Dim results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusList.GetRows(provider, filter)

            Return results
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Queue Process Status List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a status list for the queue business process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "QueueProcessStatusList (Filter Assign Values)")>
    Public NotInheritable Class QueueProcessStatusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListFilterData)

        Public Property StatusCode As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListFilterData.StatusCodeVALUES)

        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessStatusListFilterData)

            If Me.StatusCode.Expression IsNot Nothing Then
                fd.StatusCode = Me.StatusCode.Get(context)
            End If

        End Sub
    End Class
End Namespace
