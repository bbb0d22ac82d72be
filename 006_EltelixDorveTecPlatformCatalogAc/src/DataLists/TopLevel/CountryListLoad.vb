' Workflow activity that loads country list rows through the web service client. GetDataListRows
' reads the FilterData argument from the context and passes it, with the provider, to
' CountryList.GetRows, then returns that array directly. The catalog properties return fixed text.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CountryList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CountryListLoad
        Inherits DataListLoad(Of CountryListRow)

        ''' <summary>
        ''' This argument has the filter type that CountryListFilterAssignValues fills, so its
        ''' include-inactive setting reaches the row query.
        ''' </summary>
        Public Property FilterData As System.Activities.InArgument(Of CountryListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CountryListRow()

            ' No filtering or post-processing happens here. Whatever rows GetRows returns for this
            ' filter, including none, are the activity's result.
            Dim fd As CountryListFilterData = Me.FilterData.Get(activityContext)
            Dim t As CountryListRow() = CountryList.GetRows(provider, fd)

            Return t

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all countries in the system."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
