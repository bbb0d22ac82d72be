#Region "Using directives"
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "QueueProcessList (Load)"), Designer(GetType(DataListLoadDesigner))>
    Public NotInheritable Class QueueProcessListLoad
        Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListRow)

        ' Arguments
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListRow()
            Dim filter = Me.FilterData.Get(activityContext)

            Dim results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessList.GetRows(provider, filter)

            Return results
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Queue Process List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "List of saved queue processes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "QueueProcessList (Filter Assign Values)")>
    Public NotInheritable Class QueueProcessListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListFilterData)

        Public Property SITEFILTERMODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListFilterData.SITEFILTERMODEVALUES)

        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.QueueProcessListFilterData)

            If Me.SITEFILTERMODE.Expression IsNot Nothing Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If

        End Sub
    End Class
End Namespace
