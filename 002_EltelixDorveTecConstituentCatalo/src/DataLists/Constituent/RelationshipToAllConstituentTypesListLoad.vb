' Workflow activity that loads the relationship-to-all-constituent-types data list for one
' constituent. GetDataListRows evaluates the record ID and filter arguments in the current
' activity context. It passes them, with the web service provider, to the list client's GetRows
' call. The three catalog properties return fixed text that describes the list to the catalog.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipToAllConstituentTypesList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class RelationshipToAllConstituentTypesListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of RelationshipToAllConstituentTypesListRow)

        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' This argument has the same type that
        ''' RelationshipToAllConstituentTypesListFilterAssignValues writes into, so a filter object
        ''' built by that activity fits here.
        ''' </summary>
        Public Property FilterData As InArgument(Of RelationshipToAllConstituentTypesListFilterData)


        ''' <summary>
        ''' Both arguments are evaluated in this execution's context, so each run uses its own ID
        ''' and filter. The array from GetRows is returned as is, with no sorting, paging or extra
        ''' filtering in this method.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As RelationshipToAllConstituentTypesListRow()
            Dim rv As RelationshipToAllConstituentTypesListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            Dim p_FilterData As RelationshipToAllConstituentTypesListFilterData
            p_FilterData = Me.FilterData.Get(activityContext)
            rv = RelationshipToAllConstituentTypesList.GetRows(provider, p_ContextRecordId, p_FilterData)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship To All Constituent Types List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a list of all relationships for a constituent."
            End Get
        End Property
        ''' <summary>
        ''' Tells the catalog that ContextRecordId holds a constituent's ID. This class passes the
        ''' ID on as a string, without parsing or validation.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
