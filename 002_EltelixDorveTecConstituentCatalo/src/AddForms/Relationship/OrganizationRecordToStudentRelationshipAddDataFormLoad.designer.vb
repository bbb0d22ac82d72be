Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.Relationship

    <Designer(GetType(AddFormLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationRecordToStudentRelationshipAddDataForm (Load)")> _
    Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataFormLoad
        Inherits AddFormLoad(Of OrganizationRecordToStudentRelationshipAddDataFormData)

#Region " Protected Overrides "

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationRecordToStudentRelationshipAddDataFormData
            Dim formData As OrganizationRecordToStudentRelationshipAddDataFormData

            formData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.OrganizationRecordToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)

            Return formData
        End Function

#End Region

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
