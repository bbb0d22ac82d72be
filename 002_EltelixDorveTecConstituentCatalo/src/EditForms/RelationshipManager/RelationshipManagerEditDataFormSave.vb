' Declares the save activity for relationship manager form data. It adds no arguments or methods
' and only overrides the catalog metadata of its EditFormSave base.
#Region "Namespaces"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager
#End Region

Namespace EditForms.RelationshipManager
''' <summary>
''' Selects EditFormSaveDesigner for design-time editing, and the toolbox label ends in (Save) to
''' tell it apart from the other relationship manager activities.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipManagerEditDataForm (Save)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipManagerEditDataFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)

    ''' <summary>
    ''' The same three literals appear in the other relationship manager activities and are kept
    ''' identical across them.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Manager Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit a relationship manager on a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship Manager"
        End Get
    End Property
End Class
End Namespace
