' A workflow activity that loads the subcategory rows of one interaction category. GetDataListRows
' reads the category id and an optional InteractionSubcategoryListFilterData from the context. It
' forwards both with the given provider to InteractionSubcategoryList.GetRows and returns that
' array. A preceding InteractionSubcategoryListFilterAssignValues activity typically sets the
' filter's INCLUDEINACTIVE flag. The read-only properties return fixed catalog metadata, naming
' "Interaction Category" as the context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.InteractionCategory
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.InteractionCategory

    ''' <summary>
    ''' Loads records into a InteractionSubcategoryListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "InteractionSubcategoryList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionSubcategoryListLoad
        Inherits DataListLoad(Of InteractionSubcategoryListRow)

        ''' <summary>
        ''' Holds the id of an interaction category, not of an interaction, as
        ''' CatalogSpecContextRecordType states.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' Passed to GetRows exactly as read, so whatever INCLUDEINACTIVE setting it carries
        ''' reaches the query.
        ''' </summary>
        Public Property FilterData As InArgument(Of InteractionSubcategoryListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As InteractionSubcategoryListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)
            Dim x_FilterData As InteractionSubcategoryListFilterData = Me.FilterData.Get(activityContext)

            ' The rows are returned directly; this override adds no filtering of its own.
            Return InteractionSubcategoryList.GetRows(provider, x_ContextRecordId, x_FilterData)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Subcategory List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all subcategories for a given interaction category."
            End Get
        End Property

        ''' <summary>
        ''' Tells the catalog which record type ContextRecordId refers to.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Interaction Category"
            End Get
        End Property

    End Class

End Namespace
#End Region
