' Defines one workflow activity that finds export definitions through the catalog search form and
' returns their row IDs as strings. GetSearchListRows creates the filter data, and
' AssignValuesToFilterData copies each of the seven input arguments that has a bound expression.
' The filled filter and the provider then go to the client's GetIDs, whose array is returned
' unchanged.
#Region "Imports"

Imports System.Activities
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists

#End Region
Namespace SearchLists.ExportDefinition

    ''' <summary>
    ''' Toolbox entry and designer for the export definition search form activity.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "ExportDefinitionSearchForm (Load)"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner))> _
    Public NotInheritable Class ExportDefinitionSearchFormLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Definition Search Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search form for export definitions."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        Public Property NAME As System.Activities.InArgument(Of String)
        ''' <summary>
        ''' The record type can be filtered by ID here and by name through RECORDTYPENAME; each is
        ''' copied on its own, so both may be set at once.
        ''' </summary>
        Public Property RECORDTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property CONSOLIDATEDRECEIPTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property RECORDTYPENAME As System.Activities.InArgument(Of String)
        Public Property MARKETING As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        Public Property HASVIEWDATAFORMTEMPLATE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            ' A new filter object per call, filled only from arguments bound for this execution.
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ExportDefinition.ExportDefinitionSearchFormFilterData
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ExportDefinition.ExportDefinitionSearchForm.GetIDs(provider, fd)
            Return rows
        End Function

        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.ExportDefinition.ExportDefinitionSearchFormFilterData)
            ' For example, binding only SITEID and MARKETING sets just those two fields; the other
            ' five keep whatever the new filter object holds.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
            If (Me.RECORDTYPEID.Expression IsNot Nothing) Then
                fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
            End If 
            If (Me.SITEID.Expression IsNot Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If 
            If (Me.CONSOLIDATEDRECEIPTS.Expression IsNot Nothing) Then
                fd.CONSOLIDATEDRECEIPTS = Me.CONSOLIDATEDRECEIPTS.Get(context)
            End If 
            If (Me.RECORDTYPENAME.Expression IsNot Nothing) Then
                fd.RECORDTYPENAME = Me.RECORDTYPENAME.Get(context)
            End If 
            If (Me.MARKETING.Expression IsNot Nothing) Then
                fd.MARKETING = Me.MARKETING.Get(context)
            End If 
            If (Me.HASVIEWDATAFORMTEMPLATE.Expression IsNot Nothing) Then
                ' The last of seven independent guards; adding an input argument needs a matching
                ' guard here or the value never reaches the search.
                fd.HASVIEWDATAFORMTEMPLATE = Me.HASVIEWDATAFORMTEMPLATE.Get(context)
            End If 
        End Sub
        #End Region

    End Class


End Namespace
