Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.Relationship

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToStudentRelationshipAddDataForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataFormSave
        Inherits AddFormSave(Of OrganizationRecordToStudentRelationshipAddDataFormData)

#Region " Public Overrides "

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Record To Student Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add an organization record to student relationship."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
