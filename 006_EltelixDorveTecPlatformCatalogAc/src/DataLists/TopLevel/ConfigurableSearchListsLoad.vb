Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Unlike the two loads above, this class declares no FilterData property, so a workflow that
    ''' places it has no input to bind and gets whatever GetRows returns for the provider alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConfigurableSearchLists (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConfigurableSearchListsLoad
        Inherits DataListLoad(Of ConfigurableSearchListsRow)

        ''' <summary>
        ''' This list has no filter data type, so there is no FilterData argument and
        ''' activityContext is not read. GetRows takes only the provider.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConfigurableSearchListsRow()

            ' Only the provider reaches GetRows; any error it raises goes up unhandled, and the
            ' array it returns is handed back as it is.
            Dim t As ConfigurableSearchListsRow() = ConfigurableSearchLists.GetRows(provider)

            Return t

        End Function

        ''' <summary>
        ''' These metadata strings are constants, so editing them changes only what is reported
        ''' about the list, not how GetDataListRows fetches rows.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Configurable Search Lists"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all configurable search lists in the system"
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string, matching the other loads shown here.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
