' Workflow activity that loads the relationship-tree group member list for one constituent record.
' This list takes no filter, so GetDataListRows reads only the context record ID. It passes that
' ID, with the web service provider, to the list client's GetRows and returns the resulting array
' as the activity's rows. The catalog properties supply the list's fixed name, description and
' context record type.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipTreeConstituentGroupMemberList (Load)"),
    System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.DataListLoadDesigner)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class RelationshipTreeConstituentGroupMemberListLoad
        Inherits Workflow.CatalogActivities.DataListLoad(Of RelationshipTreeConstituentGroupMemberListRow)

        Public Property ContextRecordId As InArgument(Of String)


        ''' <summary>
        ''' The ID is passed on as a string, with no conversion or checks in this method. Whatever
        ''' GetRows returns, including an empty array, becomes the result without change.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As RelationshipTreeConstituentGroupMemberListRow()
            Dim rv As RelationshipTreeConstituentGroupMemberListRow()
            Dim p_ContextRecordId As String
            p_ContextRecordId = Me.ContextRecordId.Get(activityContext)
            rv = RelationshipTreeConstituentGroupMemberList.GetRows(provider, p_ContextRecordId)
            Return rv
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Tree Constituent Group Member List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Lists all active members of a constituent group for a relationship tree."
            End Get
        End Property
        ''' <summary>
        ''' Declares that the ID in ContextRecordId belongs to a constituent record. In this list,
        ''' that record is the group whose members are listed.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
