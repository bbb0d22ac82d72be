' A load activity for the constituent proximity radius list. On execution it reads its FilterData
' argument and calls the web API client's ConstituentProximityRadiusList.GetRows with the provider
' supplied by its DataListLoad base. It returns the resulting rows. It connects to
' ConstituentProximityRadiusListFilterAssignValues only through the shared filter-data type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Use GetRows method of ConstituentProximityRadiusList
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProximityRadiusList (Load)")> _
    <Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentProximityRadiusListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusListRow)

        ''' <summary>
        ''' Gets or sets FilterData.
        ''' </summary>
        Public Property FilterData As InArgument(Of ConstituentProximityRadiusListFilterData)

        ''' <summary>
        ''' Call the data list immediate query
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusListRow()
            ' The filter is fetched from the activity context at run time rather than stored, so
            ' each execution sees the value currently bound to FilterData, Nothing included.
            Dim filterData = Me.FilterData.Get(activityContext)
            ' The provider is passed through from the base class. This method neither creates nor
            ' disposes it.
            Dim returnValue = WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusList.GetRows(provider, filterData)
            Return returnValue
        End Function

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Name, description and context record type are constant strings that are
                ' identical for every instance of this activity.
                Return "Constituent Proximity Radius List"
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of constituents within a given radius from a set of coordinates."
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
