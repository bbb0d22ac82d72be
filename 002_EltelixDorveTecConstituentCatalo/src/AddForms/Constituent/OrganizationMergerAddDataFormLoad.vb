' Workflow activity that loads the organization merger add form's data for one constituent record
' through the web API client, and reports fixed catalog metadata naming the form and its record
' types.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationMergerAddDataForm (Load)")>
    <ComponentModel.Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class OrganizationMergerAddDataFormLoad
        Inherits AddFormLoad(Of OrganizationMergerAddDataFormData)

        ''' <summary>
        ''' The AddFormLoad base calls this with the workflow context and web service provider; only
        ''' the provider and record ID are passed on, and the result is whatever LoadData returns.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationMergerAddDataFormData
            ' The Global prefix resolves from the root namespace, so the enclosing
            ' AddForms.Constituent namespace cannot shadow the client namespace of the same name.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationMergerAddDataForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Merger Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used for processing organization mergers."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Both record types are Constituent, so contextRecordId is expected to identify a
        ''' constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
