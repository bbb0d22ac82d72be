' Wraps the Organization Duplicate Search as a workflow activity that returns matching IDs for an
' organization name, postcode and address block. At run time GetSearchListRows makes a new filter
' data object, and AssignValuesToFilterData copies in the bound arguments. The web API client's
' GetIDs call then performs the search through the supplied provider and returns its string array.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace SearchLists.Constituent
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "OrganizationDuplicateSearch (Load)"), Designer(GetType(SearchListLoadDesigner))>
    Public NotInheritable Class OrganizationDuplicateSearchLoad
        Inherits SearchListLoad

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Duplicate Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This provides the ability to search for duplicates on organization add forms."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#Region "Filter Properties"

        ''' <summary>
        ''' All three filters are plain strings, and their names match the filter data fields they
        ''' are copied to one for one below.
        ''' </summary>
        Public Property NAME As InArgument(Of String)

        Public Property ADDRESS_POSTCODE As InArgument(Of String)

        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

#End Region

        Protected Overrides Function GetSearchListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
            Dim fd As WebApiClient.SearchLists.Constituent.OrganizationDuplicateSearchFilterData = New WebApiClient.SearchLists.Constituent.OrganizationDuplicateSearchFilterData
            AssignValuesToFilterData(activityContext, fd)
            Return WebApiClient.SearchLists.Constituent.OrganizationDuplicateSearch.GetIDs(provider, fd)
        End Function

        ''' <summary>
        ''' Only arguments with a bound Expression are copied, so binding just NAME runs the search
        ''' with both address fields left at their initial values. The order of the lines does not
        ''' matter because each one writes a separate field.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.SearchLists.Constituent.OrganizationDuplicateSearchFilterData)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
            If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
        End Sub
    End Class
End Namespace
