' Two workflow activities serve the constituent proximity rectangle list, which selects by a box
' given as northwest and southeast corners rather than by a radius. The filter-assign activity
' copies any bound corner coordinates into a ConstituentProximityRectangleListFilterData object
' supplied by its base class. The load activity passes a filter object plus the web service
' provider to the web API client's GetRows and returns the rows. Nothing in this code compares the
' corners with each other, so their relative placement depends on whatever supplies them.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Set the filter values for the datalist
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProximityRectangleList (Filter Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProximityRectangleListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleListFilterData)

        ''' <summary>
        ''' Gets or sets NORTHWESTLATITUDE.
        ''' </summary>
        Public Property NORTHWESTLATITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets SOUTHEASTLATITUDE.
        ''' </summary>
        Public Property SOUTHEASTLATITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets NORTHWESTLONGITUDE.
        ''' </summary>
        Public Property NORTHWESTLONGITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets SOUTHEASTLONGITUDE.
        ''' </summary>
        Public Property SOUTHEASTLONGITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Assign values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleListFilterData)
            ' Each of the four corner coordinates is copied only when its argument has a bound
            ' expression. For example, suppose NORTHWESTLATITUDE is bound to 45 and
            ' SOUTHEASTLATITUDE to 44, with both longitudes unbound. Then the two latitudes are
            ' set and fd's longitude fields stay as they were.
            If Not Me.NORTHWESTLATITUDE.Expression Is Nothing Then
                fd.NORTHWESTLATITUDE = Me.NORTHWESTLATITUDE.Get(context)
            End If
            If Not Me.SOUTHEASTLATITUDE.Expression Is Nothing Then
                fd.SOUTHEASTLATITUDE = Me.SOUTHEASTLATITUDE.Get(context)
            End If
            ' The four assignments are independent, so their order here does not change the
            ' result. Each argument property must be non-null, since Expression is read directly.
            If Not Me.NORTHWESTLONGITUDE.Expression Is Nothing Then
                fd.NORTHWESTLONGITUDE = Me.NORTHWESTLONGITUDE.Get(context)
            End If
            If Not Me.SOUTHEASTLONGITUDE.Expression Is Nothing Then
                fd.SOUTHEASTLONGITUDE = Me.SOUTHEASTLONGITUDE.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Use GetRows method of ConstituentProximityRectangleList
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProximityRectangleList (Load)")> _
    <Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentProximityRectangleListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleListRow)

        ''' <summary>
        ''' Gets or sets FilterData.
        ''' </summary>
        Public Property FilterData As InArgument(Of WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleListFilterData)

        ''' <summary>
        ''' Call the data list immediate query
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleListRow()
            ' The filter object bound to FilterData is read at execution time. Corners written by
            ' a separate assign activity are seen only if that activity was applied to this same
            ' object.
            Dim filterData = Me.FilterData.Get(activityContext)
            ' GetRows receives the provider from the DataListLoad base and the filter unchanged,
            ' and the returned array is the activity's result.
            Dim returnValue = WebApiClient.DataLists.TopLevel.ConstituentProximityRectangleList.GetRows(provider, filterData)
            Return returnValue
        End Function

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Catalog name, description and context record type are constants shared by every
                ' instance of this activity.
                Return "Constituent Proximity Rectangle List"
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of constituents within a given rectangle from a set of coordinates."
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
