' Exposes the interaction category data list as two workflow activities.
' InteractionCategoryListFilterAssignValues sets the INCLUDEINACTIVE field of a filter object.
' InteractionCategoryListLoad reads a filter of that type from FilterData and passes it, with the
' web service provider its base class supplies, to InteractionCategoryList.GetRows, then returns
' the row array. The filter is the only way workflow values reach the query.
Imports System.Activities                   'necessary for Activity
Imports System.ComponentModel               'necessary for Designer
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities  'necessary for ActivityToolboxInfo
Imports Eltelix.DorveTec.WebAPI              'necessary for DorveTecWebServiceProvider
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities.Statements

Namespace DataLists.TopLevel


    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "InteractionCategoryList (Load)"), _
    Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class InteractionCategoryListLoad
        Inherits DataListLoad(Of InteractionCategoryListRow)
#Region "Input Arguments"
        ''' <summary>
        ''' The filter object is read once per execution and forwarded unchanged, so INCLUDEINACTIVE
        ''' arrives at GetRows however the assign activity left it.
        ''' </summary>
        Public Property FilterData() As InArgument(Of InteractionCategoryListFilterData)
#End Region

#Region "Base Implementation"
        ''' <summary>
        ''' Resolves FilterData against the current context, then calls GetRows with the provider
        ''' and the filter, and returns its array.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As InteractionCategoryListRow()
            Dim fd As InteractionCategoryListFilterData = FilterData.Get(activityContext)
            Return InteractionCategoryList.GetRows(provider, fd)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Category List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Lists all interaction categories."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Assign activity that fills INCLUDEINACTIVE on the filter object its base class passes in.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
        ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionCategoryList (Filter Assign Values)")> _
    Public NotInheritable Class InteractionCategoryListFilterAssignValues
        Inherits DataListFilterAssignValues(Of InteractionCategoryListFilterData)
#Region "Input Arguments"
        ''' <summary>
        ''' The argument is nullable, so a bound expression can yield True, False or Nothing, and
        ''' each of these is copied as is.
        ''' </summary>
        Public Property INCLUDEINACTIVE() As InArgument(Of Nullable(Of Boolean))
#End Region

#Region "Data Field Assignments"
        ''' <summary>
        ''' INCLUDEINACTIVE is copied only when an expression is bound. For example, a binding that
        ''' yields False sets fd.INCLUDEINACTIVE to False, while no binding at all leaves the
        ''' field's earlier value in place.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As InteractionCategoryListFilterData)
            'NOTE: you can only remove this test for an argument that is NOT Required by the data list
            ' otherwise the data list could fail on the server because a required value is missing!
            If Not INCLUDEINACTIVE.Expression Is Nothing Then fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
        End Sub
#End Region
    End Class

End Namespace
