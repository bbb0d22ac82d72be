Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent
''' <seealso cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.RelationshipGroupToGroupList"/>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipGroupToGroupList (Load)")>
<Designer(GetType(DataListLoadDesigner))>
Public NotInheritable Class RelationshipGroupToGroupListLoad
    Inherits DataListLoad(Of RelationshipGroupToGroupListRow)

    ''' <summary>
    ''' The ID is passed to the service as the given string. It is not parsed or checked in this
    ''' activity.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    Public Property FilterData As InArgument(Of RelationshipGroupToGroupListFilterData)

    ''' <summary>
    ''' Both arguments are read when the activity runs. The ID string and the filter object go
    ''' straight to GetRows, and its rows are returned without sorting or filtering here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As RelationshipGroupToGroupListRow()
        Dim parameter_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)
        Dim parameter_FilterData As RelationshipGroupToGroupListFilterData = Me.FilterData.Get(activityContext)
        Dim result As RelationshipGroupToGroupListRow() = RelationshipGroupToGroupList.GetRows(provider, parameter_ContextRecordId, parameter_FilterData)
        Return result
    End Function

    ''' <summary>
    ''' Gets the name of this catalog object.  In metadata catalog, the displayed Name property of a catalog object is used as the UserVisibleName of
    ''' catalog spec file used when saving to DorveTec web server.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' This text is saved as the spec's user-visible name, so changing it renames the saved
            ' spec.
            Return "Relationship Group to Group List"
        End Get
    End Property

    ''' <summary>
    ''' Gets the description of this catalog object.  In metadata catalog, the displayed Description property of a catalog object is used as the Description
    ''' property of catalog spec file used when saving to DorveTec web server.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "List of relationships between a constituent group and other constituent groups."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' This declares the record type of the context record this list is loaded for.
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
