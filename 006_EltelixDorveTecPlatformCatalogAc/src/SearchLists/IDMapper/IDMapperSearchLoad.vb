' Defines one workflow activity that searches ID mappers and returns the matching row IDs as
' strings. GetSearchListRows makes new filter data and fills it through AssignValuesToFilterData
' from the input arguments that have a bound expression. It then calls the client's GetIDs with
' the provider and that filter.
#Region "Imports"

Imports System.Activities
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists

#End Region
Namespace SearchLists.IDMapper

    ''' <summary>
    ''' Toolbox entry and designer for the ID mapper search activity.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "IDMapperSearch (Load)"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class IDMapperSearchLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "IDMapper Search"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding IDMappers."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        Public Property NAME As System.Activities.InArgument(Of String)
        ''' <summary>
        ''' Source and target record types are plain strings and are copied independently, so either
        ''' can be set without the other.
        ''' </summary>
        Public Property SOURCERECORDTYPE As System.Activities.InArgument(Of String)
        Public Property TARGETRECORDTYPE As System.Activities.InArgument(Of String)
        Public Property ONLYLOADED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.IDMapper.IDMapperSearchFilterData
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            ' The array from the client is returned unchanged.
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.IDMapper.IDMapperSearch.GetIDs(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' Unbound arguments are skipped, so a run with none bound passes the filter exactly as
        ''' constructed.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.IDMapper.IDMapperSearchFilterData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
            If (Me.SOURCERECORDTYPE.Expression IsNot Nothing) Then
                fd.SOURCERECORDTYPE = Me.SOURCERECORDTYPE.Get(context)
            End If 
            If (Me.TARGETRECORDTYPE.Expression IsNot Nothing) Then
                fd.TARGETRECORDTYPE = Me.TARGETRECORDTYPE.Get(context)
            End If 
            If (Me.ONLYLOADED.Expression IsNot Nothing) Then
                fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
            End If 
        End Sub
        #End Region

    End Class


End Namespace
