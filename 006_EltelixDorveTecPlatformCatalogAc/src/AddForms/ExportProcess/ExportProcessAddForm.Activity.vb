' Declares two workflow activities for the first export-process add form: an assign-values step
' and the form activity itself. Both take the same four inputs as workflow in-arguments, each
' documented from the matching field of the web API data class. The two ID inputs are nullable
' Guids, so a workflow may leave either one unset. Only the form activity overrides the catalog
' spec properties, and each of those getters returns fixed text.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ExportProcess

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ExportProcessAddForm (Assign Values)")>
Partial Public NotInheritable Class ExportProcessAddFormAssignValues

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.ADHOCQUERYID"/>
    Public Property ADHOCQUERYID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.SMARTQUERYINSTANCEID"/>
    Public Property SMARTQUERYINSTANCEID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.NAME"/>
    Public Property NAME As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.DESCRIPTION"/>
    Public Property DESCRIPTION As InArgument(Of String)

End Class

<System.ComponentModel.Designer(GetType(AddFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessAddForm")>
Partial Public NotInheritable Class ExportProcessAddForm

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.ADHOCQUERYID"/>
    Public Property ADHOCQUERYID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.SMARTQUERYINSTANCEID"/>
    Public Property SMARTQUERYINSTANCEID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.NAME"/>
    Public Property NAME As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData.DESCRIPTION"/>
    Public Property DESCRIPTION As InArgument(Of String)

    ''' <summary>
    ''' Each catalog spec getter returns a constant, so its value never depends on the activity's
    ''' arguments or on any runtime state.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            Return "Export Process Add Form"
        End Get
    End Property

    ''' <summary>
    ''' Matches the description text of every Add Form 2 activity in this namespace; the spec name
    ''' is what sets the two forms apart.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecDescription As String
        Get
            Return "Adds an export process."
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string here, like the Add Form 2 activities, whereas the ad-hoc query
    ''' activities return "Ad-hoc Query".
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

End Namespace
