Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    ''' <summary>
    ''' A sealed subclass of DataListLoad typed to CountryAddressFormatListRow; like
    ''' ConfigurableSearchListsLoad it has no filter argument, so its only input is the provider
    ''' handed to GetDataListRows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CountryAddressFormatList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CountryAddressFormatListLoad
        Inherits DataListLoad(Of CountryAddressFormatListRow)

        ''' <summary>
        ''' GetRows takes only the provider, so this list cannot be narrowed from a workflow;
        ''' activityContext is accepted for the override but not read.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CountryAddressFormatListRow()

            ' No narrowing or paging happens here; the array GetRows produces for the provider is
            ' the whole result.
            Dim t As CountryAddressFormatListRow() = CountryAddressFormatList.GetRows(provider)

            ' Returned unchanged, so whatever GetRows yields, an empty array included, goes
            ' straight to the caller.
            Return t

        End Function

        ''' <summary>
        ''' The three catalog properties return literals and read no state, so they give the same
        ''' values before and after GetDataListRows runs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country Address Format List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all available country address formats"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
