' Defines the activities for export-process Add Form 2: a load step, an assign-values step, the
' form activity and a save step. Each one has its own designer type and toolbox icon and label.
' The assign-values and form activities share the same seven in-arguments, documented from the Add
' Form 2 data class. Besides the first form's four inputs, they add selection, export definition
' and site IDs, all as nullable Guids. The load, form and save activities override the catalog
' spec properties with identical constant strings, so all three describe one spec. Changing one
' set of these strings without the others would leave the classes naming different specs.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ExportProcess

<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ExportProcessAddForm2 (Load)")>
Partial Public NotInheritable Class ExportProcessAddForm2Load

    ''' <summary>
    ''' The load step declares no in-arguments in this declaration and is identified only through
    ''' these catalog spec overrides.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            ' The trailing " 2" is the only difference from the first form's spec name; the
            ' description, record type and context record type are the same for both.
            Return "Export Process Add Form 2"
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecDescription As String
        Get
            Return "Adds an export process."
        End Get
    End Property

    ''' <summary>
    ''' "Export Process" is the record type returned by every activity in this namespace that
    ''' overrides it.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    ''' <summary>
    ''' An empty context record type, the same value the first add form's activity returns.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ExportProcessAddForm2 (Assign Values)")>
Partial Public NotInheritable Class ExportProcessAddForm2AssignValues

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.ADHOCQUERYID"/>
    Public Property ADHOCQUERYID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SMARTQUERYINSTANCEID"/>
    Public Property SMARTQUERYINSTANCEID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.NAME"/>
    Public Property NAME As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.DESCRIPTION"/>
    Public Property DESCRIPTION As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SELECTIONID"/>
    Public Property SELECTIONID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.EXPORTDEFINITIONID"/>
    Public Property EXPORTDEFINITIONID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SITEID"/>
    Public Property SITEID As InArgument(Of Guid?)

End Class

<System.ComponentModel.Designer(GetType(AddFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessAddForm2")>
Partial Public NotInheritable Class ExportProcessAddForm2

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.ADHOCQUERYID"/>
    Public Property ADHOCQUERYID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SMARTQUERYINSTANCEID"/>
    Public Property SMARTQUERYINSTANCEID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.NAME"/>
    Public Property NAME As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.DESCRIPTION"/>
    Public Property DESCRIPTION As InArgument(Of String)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SELECTIONID"/>
    Public Property SELECTIONID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.EXPORTDEFINITIONID"/>
    Public Property EXPORTDEFINITIONID As InArgument(Of Guid?)

    ''' <inheritdoc Cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data.SITEID"/>
    Public Property SITEID As InArgument(Of Guid?)

    ''' <summary>
    ''' The form activity repeats the load step's four strings exactly, so both resolve to the same
    ''' spec.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            Return "Export Process Add Form 2"
        End Get
    End Property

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
    ''' Kept empty to match the load and save steps of this form.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessAddForm2 (Save)")>
Partial Public NotInheritable Class ExportProcessAddForm2Save

    ''' <summary>
    ''' The save step has no in-arguments in this declaration and returns the same four constant
    ''' strings as the load and form activities. It differs from them only in its designer type and
    ''' toolbox label.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            Return "Export Process Add Form 2"
        End Get
    End Property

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

    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            ' Returning the empty string keeps the save step's context record type equal to that
            ' of the load and form activities.
            Return ""
        End Get
    End Property

End Class

End Namespace
