' Workflow activity on EditFormSave(Of InteractionEditForm4Data). The generic argument ties it to
' the form 4 data type, and the class adds only fixed CatalogSpec strings naming Interaction Edit
' Form 4.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm4 (Save)"), _
        CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
        System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class InteractionEditForm4Save
        Inherits EditFormSave(Of InteractionEditForm4Data)

        ''' <summary>
        ''' Constant strings. The description and record type are the same as those of the form 2
        ''' and form 3 activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Edit Form 4"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class

End Namespace
