' Workflow activity on EditFormSave(Of InteractionEditForm3Data). The class itself adds only the
' three fixed CatalogSpec strings, which match those of InteractionEditForm3 and
' InteractionEditForm3Load.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm3 (Save)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionEditForm3Save
        Inherits EditFormSave(Of InteractionEditForm3Data)

        ''' <summary>
        ''' Returns literals, so every instance reports the same identity.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Edit Form 3"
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
