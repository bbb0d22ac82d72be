' Pairs two workflow activities for the ad-hoc query list. AdHocQueryListLoad takes a whole
' AdHocQueryListFilterData object through its FilterData argument, passes it with the provider to
' AdHocQueryList.GetRows, and returns those rows. AdHocQueryListFilterAssignValues writes
' individual fields into an object of that same type, so a workflow can build the filter with the
' second activity and hand it to the first. There is no record id argument, and the context record
' type is empty.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Returns a list of ad-hoc queries.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AdHocQueryList (Load)"), _
     Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AdHocQueryListLoad
        Inherits DataListLoad(Of AdHocQueryListRow)

        ''' <summary>
        ''' The filter object reaches GetRows as is. Any field that the assign activity did not set
        ''' keeps whatever value the object already had.
        ''' </summary>
        Public Property FilterData As InArgument(Of AdHocQueryListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AdHocQueryListRow()
            Dim actFilterData = Me.FilterData.Get(activityContext)
            Dim result As AdHocQueryListRow() = AdHocQueryList.GetRows(provider, actFilterData)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-Hoc Query List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of ad-hoc queries."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Returns a list of ad-hoc queries.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AdHocQueryList (Filter Assign Values)")> _
    Public NotInheritable Class AdHocQueryListFilterAssignValues
        Inherits DataListFilterAssignValues(Of AdHocQueryListFilterData)

        Public Property NAME As InArgument(Of String)
        ''' <summary>
        ''' Because these Guid and Boolean arguments are nullable, a bound expression can yield
        ''' Nothing, and that Nothing is written into the filter field just like a real value.
        ''' </summary>
        Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property QUERYCATEGORYCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ONLYSHOWMYQUERIES As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' This is the only argument typed as a non-nullable enum, so once it is bound it cannot
        ''' write Nothing into the field.
        ''' </summary>
        Public Property SITEFILTERMODE As InArgument(Of AdHocQueryListFilterData.SITEFILTERMODEVALUES)
        Public Property INCLUDEFOLDERS As InArgument(Of System.Nullable(Of Boolean))
        Public Property ONLYSHOWMOBILIZED As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' A field is copied only when its argument has an expression bound. Unbound arguments are
        ''' skipped, so the matching field in fd keeps its earlier value instead of being reset. For
        ''' example, binding only NAME and ONLYSHOWMYQUERIES changes exactly those two fields and
        ''' leaves RECORDTYPEID, SITEFILTERMODE and the others as they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As AdHocQueryListFilterData)
            If Not Me.NAME.Expression Is Nothing Then fd.NAME = Me.NAME.Get(context)
            If Not Me.RECORDTYPEID.Expression Is Nothing Then fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
            If Not Me.QUERYCATEGORYCODEID.Expression Is Nothing Then fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
            If Not Me.ONLYSHOWMYQUERIES.Expression Is Nothing Then fd.ONLYSHOWMYQUERIES = Me.ONLYSHOWMYQUERIES.Get(context)
            If Not Me.SITEFILTERMODE.Expression Is Nothing Then fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            If Not Me.INCLUDEFOLDERS.Expression Is Nothing Then fd.INCLUDEFOLDERS = Me.INCLUDEFOLDERS.Get(context)
            If Not Me.ONLYSHOWMOBILIZED.Expression Is Nothing Then fd.ONLYSHOWMOBILIZED = Me.ONLYSHOWMOBILIZED.Get(context)
        End Sub
    End Class
End Namespace
