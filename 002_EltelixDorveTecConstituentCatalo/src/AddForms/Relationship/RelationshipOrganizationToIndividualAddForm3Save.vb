' Saves the organization-to-individual relationship add form. The class holds no save code of its
' own, so all saving behaviour comes from AddFormSave, typed on the same data class that the
' matching Load activity returns. Only its attributes and four catalog spec strings set it apart.
#Region "Using directives"
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#Region "Add form references"
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Constituent.Catalog.Activities.AddForms
#End Region

#End Region

Namespace AddForms.Relationship
    ''' <summary>
    ''' Workflow activity for saving Relationship Organization to Individual Add Form 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm3 (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3Save
        Inherits AddFormSave(Of RelationshipOrganizationToIndividualAddForm3Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This name must stay identical to the Load activity's value so that both
                ' activities refer to one spec.
                Return "Relationship Organization to Individual Add Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' The description repeats the Load activity's text word for word.
                Return "This form is used to add an organization to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record type Relationship is the kind of record that the saved form creates.
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' The context record type Constituent matches the Load activity's context type.
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
