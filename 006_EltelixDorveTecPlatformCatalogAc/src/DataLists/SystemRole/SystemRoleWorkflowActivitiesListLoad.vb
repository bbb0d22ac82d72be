' Fetches the workflow activities available to one system role. GetDataListRows reads
' ContextRecordId from the current activity context, passes it with the provider to
' SystemRoleWorkflowActivitiesList.GetRows, and returns the resulting row array as is. The catalog
' properties supply a constant name, a constant description and the "System Role" context record
' type, which goes with the single record id argument the activity takes.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SystemRole

Namespace DataLists.SystemRole
    ''' <summary>
    ''' Returns a list of workflow activities available for the given system role.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SystemRoleWorkflowActivitiesList (Load)"), _
     System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class SystemRoleWorkflowActivitiesListLoad
        Inherits DataListLoad(Of SystemRoleWorkflowActivitiesListRow)

        ''' <summary>
        ''' The string is whatever the bound expression yields at run time. No format check is done
        ''' on it here before it reaches the web API client.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SystemRoleWorkflowActivitiesListRow()
            Dim actContextRecordId = Me.ContextRecordId.Get(activityContext)
            ' Nothing is filtered, sorted or null-checked here, so the caller gets exactly the
            ' array GetRows returns.
            Dim result As SystemRoleWorkflowActivitiesListRow() = SystemRoleWorkflowActivitiesList.GetRows(provider, actContextRecordId)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "System Role Workflow Activities List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of workflow activities available for the given system role."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "System Role"
            End Get
        End Property
    End Class
End Namespace
