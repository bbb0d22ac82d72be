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

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SearchListReplacements (Load)"), Designer(GetType(DataListLoadDesigner))>
    Public NotInheritable Class SearchListReplacementsLoad
        Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacementsRow)

        ' Arguments
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacementsFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacementsRow()
            Dim filter = Me.FilterData.Get(activityContext)

            Dim results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacements.GetRows(provider, filter)

            Return results
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Search List Replacements"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of all search lists in the system including a column indicating that a search list replacement has been defined."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SearchListReplacements (Filter Assign Values)")>
    Public NotInheritable Class SearchListReplacementsFilterAssignValues
        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacementsFilterData)

        Public Property RECORDTYPEID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SearchListReplacementsFilterData)

            If Me.RECORDTYPEID.Expression IsNot Nothing Then
                fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
            End If

        End Sub
    End Class
End Namespace
