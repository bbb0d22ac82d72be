' A workflow activity fills a ConstituentProximityRadiusListFilterData object from latitude,
' longitude and distance-in-miles arguments; the object is received from its
' DataListFilterAssignValues base. Only arguments with a bound expression are written, so values
' already on the filter object survive wherever an argument is left unbound.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Set the filter values for the datalist
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProximityRadiusList (Filter Assign Values)")> _
    Public NotInheritable Class ConstituentProximityRadiusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProximityRadiusListFilterData)

        ''' <summary>
        ''' Gets or sets LATITUDE.
        ''' </summary>
        Public Property LATITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets LONGITUDE.
        ''' </summary>
        Public Property LONGITUDE As InArgument(Of Decimal)

        ''' <summary>
        ''' Gets or sets DISTANCEMILES.
        ''' </summary>
        Public Property DISTANCEMILES As InArgument(Of System.Nullable(Of System.Int32))

        ''' <summary>
        ''' Assign values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProximityRadiusListFilterData)
            ' LATITUDE and LONGITUDE are non-nullable Decimal arguments. When one is unbound, the
            ' Expression check keeps fd's existing coordinate instead of writing zero.
            If Not Me.LATITUDE.Expression Is Nothing Then
                fd.LATITUDE = Me.LATITUDE.Get(context)
            End If
            If Not Me.LONGITUDE.Expression Is Nothing Then
                fd.LONGITUDE = Me.LONGITUDE.Get(context)
            End If
            ' The distance here is DISTANCEMILES, not kilometers. A bound value of Nothing clears
            ' the field, and an unbound argument leaves it untouched.
            If Not Me.DISTANCEMILES.Expression Is Nothing Then
                fd.DISTANCEMILES = Me.DISTANCEMILES.Get(context)
            End If
        End Sub
    End Class

End Namespace
