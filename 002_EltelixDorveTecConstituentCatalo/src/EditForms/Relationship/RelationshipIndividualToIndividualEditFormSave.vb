Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

''' <summary>
''' All save behavior comes from EditFormSave. These strings match the Load activity, so the load
''' and save steps name the same form spec.
''' </summary>
<Designer(GetType(EditFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm (Save)")>  _
Public NotInheritable Class RelationshipIndividualToIndividualEditFormSave
    Inherits EditFormSave(Of RelationshipIndividualToIndividualEditFormData)

#Region "Façade Functionality"
    ''' <summary>
    ''' The getter returns a fixed literal with no setter, so the spec name cannot vary per
    ''' instance; editing this text means editing the matching Load activity's name as well, or the
    ''' two would name different specs.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Individual to Individual Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' This text only describes the form and adds no save logic of its own.
            Return "This form is used for editing an individual to individual relationship record."
        End Get
    End Property

    ''' <summary>
    ''' "Relationship" is the record type paired with the spec name above; it is constant like the
    ''' other two properties.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property
#End Region


End Class

End Namespace
