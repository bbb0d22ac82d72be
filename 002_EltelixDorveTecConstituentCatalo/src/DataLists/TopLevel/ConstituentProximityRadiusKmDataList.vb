' Two workflow activities serve the constituent proximity list measured in kilometers. The
' filter-assign activity copies bound latitude, longitude and distance arguments into a
' ConstituentProximityRadiusKmDataListFilterData object that its DataListFilterAssignValues base
' hands to it. The load activity reads a filter object from its FilterData argument and passes it,
' with the web service provider, to the web API client's GetRows. It then returns the row array.
' Values set by the assign activity reach GetRows only if that same filter object is bound to the
' load activity's FilterData argument.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Set the filter values for the datalist
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProximityRadiusKmDataList (Filter Assign Values)")> _
    Public NotInheritable Class ConstituentProximityRadiusKmDataListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataListFilterData)

        ''' <summary>
        ''' Gets or sets LATITUDE.
        ''' </summary>
        Public Property LATITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets LONGITUDE.
        ''' </summary>
        Public Property LONGITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets DISTANCEKILOMETERS.
        ''' </summary>
        Public Property DISTANCEKILOMETERS As InArgument(Of System.Nullable(Of System.Int32))

        ''' <summary>
        ''' Assign values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataListFilterData)
            ' Each argument is copied only when an expression is bound to it. An unset argument
            ' leaves the matching filter field at whatever value fd already holds, instead of
            ' overwriting it with Decimal zero. The argument property itself must not be Nothing,
            ' because its Expression is read directly.
            If Not Me.LATITUDE.Expression Is Nothing Then
                fd.LATITUDE = Me.LATITUDE.Get(context)
            End If
            If Not Me.LONGITUDE.Expression Is Nothing Then
                fd.LONGITUDE = Me.LONGITUDE.Get(context)
            End If
            ' DISTANCEKILOMETERS is nullable. A bound expression that evaluates to Nothing still
            ' assigns Nothing, while an unbound argument skips the assignment entirely. For
            ' example, binding 25 sets fd.DISTANCEKILOMETERS to 25.
            If Not Me.DISTANCEKILOMETERS.Expression Is Nothing Then
                fd.DISTANCEKILOMETERS = Me.DISTANCEKILOMETERS.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Use GetRows method of ConstituentProximityRadiusKmDataList
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProximityRadiusKmDataList (Load)")> _
    <Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentProximityRadiusKmDataListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataListRow)

        ''' <summary>
        ''' Gets or sets FilterData.
        ''' </summary>
        Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataListFilterData)

        ''' <summary>
        ''' Call the data list immediate query
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataListRow()
            ' The filter object is read from the workflow context on each execution and passed on
            ' unchanged, even when the argument yields Nothing. No coordinates or distance are
            ' checked here.
            Dim filterData = Me.FilterData.Get(activityContext)
            ' Rows come straight from the web API client's GetRows for this list, and the array it
            ' returns goes back to the base class as is.
            Dim returnValue = WebApiClient.DataLists.TopLevel.ConstituentProximityRadiusKmDataList.GetRows(provider, filterData)
            Return returnValue
        End Function

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' These three catalog properties return fixed strings, so every instance reports
                ' the same catalog name, description and context record type.
                Return "Constituent Proximity Radius Km Data List"
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of constituents within a given radius in kilometers from a set of coordinates."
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
