Option Strict On
Imports System.Activities

Namespace AddForms.Relationship
    ''' <summary>
    ''' This form is used to add an organization to individual relationship record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm (Save)"), _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToIndividualAddFormSave
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return ("Relationship Organization to Individual Add Form")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return ("This form is used to add an organization to individual relationship record.")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ("Relationship")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ("Constituent")
            End Get
        End Property

    End Class

End Namespace
