' Defines the load and save activities for adding an export process from an existing ad-hoc query;
' neither declares in-arguments here. Both override the catalog spec properties with the same
' constant strings. Unlike the other export-process add forms, they name "Ad-hoc Query" as the
' context record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ExportProcess

<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ExportProcessFromAdHocQueryAddForm (Load)")>
Partial Public NotInheritable Class ExportProcessFromAdHocQueryAddFormLoad

    ''' <summary>
    ''' The spec name, description and context record type all differ from the other two forms,
    ''' while the record type stays "Export Process".
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            Return "Export Process From Ad-hoc Query Add Form"
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecDescription As String
        Get
            Return "Adds an export process from an existing ad-hoc query."
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    ''' <summary>
    ''' This is the only non-empty context record type among the export-process add forms in this
    ''' namespace.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            Return "Ad-hoc Query"
        End Get
    End Property

End Class

<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ExportProcessFromAdHocQueryAddForm (Save)")>
Partial Public NotInheritable Class ExportProcessFromAdHocQueryAddFormSave

    ''' <summary>
    ''' The save step's four strings match the load step's exactly, so both steps name one spec.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecName As String
        Get
            Return "Export Process From Ad-hoc Query Add Form"
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecDescription As String
        Get
            Return "Adds an export process from an existing ad-hoc query."
        End Get
    End Property

    Public ReadOnly Overrides Property CatalogSpecRecordType As String
        Get
            Return "Export Process"
        End Get
    End Property

    ''' <summary>
    ''' Matches the load step's "Ad-hoc Query", so both steps report the same context record type.
    ''' </summary>
    Public ReadOnly Overrides Property CatalogSpecContextRecordType As String
        Get
            Return "Ad-hoc Query"
        End Get
    End Property
End Class

End Namespace
