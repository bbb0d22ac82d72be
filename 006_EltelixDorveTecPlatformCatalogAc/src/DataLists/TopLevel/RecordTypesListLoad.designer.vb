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

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RecordTypesList (Load)"), Designer(GetType(DataListLoadDesigner))>
    Public NotInheritable Class RecordTypesListLoad
        Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesListRow)

        ' Arguments
        Public Property FilterData As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesListRow()
            Dim filter = Me.FilterData.Get(activityContext)

            Dim results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesList.GetRows(provider, filter)

            Return results
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Record Types List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Displays information about records types defined in the system."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RecordTypesList (Filter Assign Values)")>
    Public NotInheritable Class RecordTypesListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesListFilterData)

        Public Property SEARCHNAME As InArgument(Of String)

        Public Property ONLYROOTTYPES As InArgument(Of Nullable(Of Boolean))

        Public Property DATAWINDOWOPEN As InArgument(Of Nullable(Of DateTime))

        Public Property DATAWINDOWCLOSE As InArgument(Of Nullable(Of DateTime))

        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.RecordTypesListFilterData)

            If Me.SEARCHNAME.Expression IsNot Nothing Then
                fd.SEARCHNAME = Me.SEARCHNAME.Get(context)
            End If

            If Me.ONLYROOTTYPES.Expression IsNot Nothing Then
                fd.ONLYROOTTYPES = Me.ONLYROOTTYPES.Get(context)
            End If

            If Me.DATAWINDOWOPEN.Expression IsNot Nothing Then
                fd.DATAWINDOWOPEN = Me.DATAWINDOWOPEN.Get(context)
            End If

            If Me.DATAWINDOWCLOSE.Expression IsNot Nothing Then
                fd.DATAWINDOWCLOSE = Me.DATAWINDOWCLOSE.Get(context)
            End If

        End Sub
    End Class
End Namespace
