' Exposes the Merged Constituent Search as a workflow activity that takes a lookup ID and a floor
' date and returns the IDs the search yields. GetSearchListRows creates a new filter data object,
' and AssignValuesToFilterData copies in whichever of the two arguments the workflow bound. The
' web API client's GetIDs then runs the search through the given provider.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace SearchLists.Constituent
    <Designer(GetType(SearchListLoadDesigner)), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "MergedConstituentSearch (Load)")> _
    Public NotInheritable Class MergedConstituentSearchLoad
        Inherits SearchListLoad

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Merged Constituent Search"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Trace a merged constituent to the constituent with which it was merged."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#Region "Filter Properties"

        Public Property LOOKUPID As InArgument(Of String)
        ''' <summary>
        ''' Nullable so the date argument can evaluate to Nothing as well as to a date.
        ''' </summary>
        Public Property FLOORDATE As InArgument(Of Nullable(Of Date))

#End Region

        Protected Overrides Function GetSearchListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()
            Dim fd As WebApiClient.SearchLists.Constituent.MergedConstituentSearchFilterData = New WebApiClient.SearchLists.Constituent.MergedConstituentSearchFilterData
            AssignValuesToFilterData(activityContext, fd)
            Return WebApiClient.SearchLists.Constituent.MergedConstituentSearch.GetIDs(provider, fd)
        End Function

        ''' <summary>
        ''' Sets a field only when its argument has an expression. With only LOOKUPID bound, for
        ''' example, FLOORDATE keeps the filter object's initial value and is not sent as a chosen
        ''' date.
        ''' </summary>
        Private Sub AssignValuesToFilterData(context As CodeActivityContext, fd As WebApiClient.SearchLists.Constituent.MergedConstituentSearchFilterData)
            If LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = LOOKUPID.Get(context)
            If FLOORDATE.Expression IsNot Nothing Then fd.FLOORDATE = FLOORDATE.Get(context)
        End Sub
    End Class
End Namespace
