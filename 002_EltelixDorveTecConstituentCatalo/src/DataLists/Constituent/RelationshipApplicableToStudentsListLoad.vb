Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent
''' <seealso cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.RelationshipApplicableToStudentsList"/>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RelationshipApplicableToStudentsList (Load)")>
<Designer(GetType(DataListLoadDesigner))>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class RelationshipApplicableToStudentsListLoad
    Inherits DataListLoad(Of RelationshipApplicableToStudentsListRow)

    ''' <summary>
    ''' The ID is passed to the service as the given string. It is not parsed or checked here.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    Public Property FilterData As InArgument(Of RelationshipApplicableToStudentsListFilterData)

    ''' <summary>
    ''' Both arguments are read when the activity runs, so each run uses the values the workflow
    ''' holds at that moment. The rows come back exactly as GetRows returns them; this method adds
    ''' no sorting or filtering.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As RelationshipApplicableToStudentsListRow()
        Dim parameter_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)
        Dim parameter_FilterData As RelationshipApplicableToStudentsListFilterData = Me.FilterData.Get(activityContext)
        Dim result As RelationshipApplicableToStudentsListRow() = RelationshipApplicableToStudentsList.GetRows(provider, parameter_ContextRecordId, parameter_FilterData)
        Return result
    End Function

    ''' <summary>
    ''' Gets the name of this catalog object.  In metadata catalog, the displayed Name property of a catalog object is used as the UserVisibleName of
    ''' catalog spec file used when saving to DorveTec web server.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' This text is saved as the spec's user-visible name, so editing it renames the spec
            ' the next time it is saved to the server.
            Return "Relationship Applicable To Students List"
        End Get
    End Property

    ''' <summary>
    ''' Gets the description of this catalog object.  In metadata catalog, the displayed Description property of a catalog object is used as the Description
    ''' property of catalog spec file used when saving to DorveTec web server.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns a list of relationships applicable to a student."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' This declares the record type of the context record the list is loaded for.
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
