' Workflow activity for the save side of the household-member relationship add form, typed to the
' same form data class as the Load activity. It adds no arguments or overrides beyond the four
' catalog strings, so all of its saving behaviour comes from the inherited AddFormSave.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

    ''' <summary>
    ''' The attributes attach AddFormSaveDesigner and a toolbox icon and label, and the label's
    ''' "(Save)" suffix pairs it with the "(Load)" activity.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "RelationshipIndividualToIndividualFromHouseholdMemberAddForm (Save)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddFormSave
        Inherits AddFormSave(Of RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual From Household Member Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a relationship between two individuals who are members of the same household."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' The record type and context record type are the same as the Load activity's,
        ''' Relationship and Constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
