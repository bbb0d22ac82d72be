' A load activity for the constituent smart field list. At execution it takes the filter object
' from its FilterData argument and hands it, with the web service provider from its DataListLoad
' base, to ConstituentSmartFieldList.GetRows in the web API client. It returns those rows
' unchanged. A site filter mode set by ConstituentSmartFieldListFilterAssignValues applies here
' only when the same filter object is bound to FilterData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Use GetRows method of ConstituentSmartFieldList
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentSmartFieldList (Load)")> _
    <Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentSmartFieldListLoad
        Inherits DataListLoad(Of ConstituentSmartFieldListRow)

        ''' <summary>
        ''' Gets or sets FilterData.
        ''' </summary>
        Public Property FilterData As InArgument(Of ConstituentSmartFieldListFilterData)

        ''' <summary>
        ''' Call the data list immediate query
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ConstituentSmartFieldListRow()
            ' No check is made on the filter object before the call. Nothing, or an object with
            ' unset fields, is passed on as is.
            Dim filterData = Me.FilterData.Get(activityContext)
            ' The row array from GetRows is returned directly, with no filtering or sorting in
            ' this activity.
            Dim returnValue = ConstituentSmartFieldList.GetRows(provider, filterData)
            Return returnValue
        End Function

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Name, description and context record type are constant strings, so every
                ' instance reports the same catalog identity.
                Return "Constituent Smart Field List"
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list for all smart fields for a constituent."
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
