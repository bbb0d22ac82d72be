' Workflow activity that loads the relationship tree list for a constituent identified by a string
' record ID. GetDataListRows evaluates ContextRecordId in the current activity context and
' forwards it with the provider to RelationshipTreeList.GetRows. The returned array becomes the
' activity's rows. This list has no filter argument, and the catalog properties return constant
' text.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipTreeList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class RelationshipTreeListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of RelationshipTreeListRow)

        Public Property ContextRecordId As InArgument(Of String)


        ''' <summary>
        ''' Takes only the provider and the record ID. The rows come back from GetRows untouched, so
        ''' their order and content are set entirely by that call.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As RelationshipTreeListRow()
            Dim rv As RelationshipTreeListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            rv = RelationshipTreeList.GetRows(provider, p_ContextRecordId)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Tree List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all relationships for any given constituent."
            End Get
        End Property
        ''' <summary>
        ''' The context record is a constituent, which matches the single ID argument that this
        ''' activity forwards.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
