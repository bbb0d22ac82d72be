' Load activity that gets the starting data for a new organization record add form. It calls the
' web API client's LoadData with just the provider, so the result does not depend on any record.
' Its catalog spec strings give "Constituent" as the record type and an empty context record type.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel

Namespace AddForms.Constituent
    ''' <summary>
    ''' The load activity.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationRecordAddDataForm (Load)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class OrganizationRecordAddDataFormLoad
        Inherits AddFormLoad(Of OrganizationRecordAddDataFormData)

        ''' <summary>
        ''' contextRecordId is accepted for the base signature but never passed on. Every call with
        ''' the same provider requests the same form defaults.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationRecordAddDataFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationRecordAddDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Record Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' The empty string matches the load call, which uses no context record id.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
