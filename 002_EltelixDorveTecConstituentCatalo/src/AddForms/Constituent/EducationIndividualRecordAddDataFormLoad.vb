' Workflow activity that fetches the starting data for the form that adds an individual
' constituent record, using the web API client. The ExecuteDataFormLoad override hands the service
' provider to the form's shared LoadData call and returns its data object as is. The read-only
' properties give the catalog spec's name, description, record type and an empty context record
' type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Constituent

    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
            GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
            "EducationIndividualRecordAddDataForm (Load)")> _
    Public NotInheritable Class EducationIndividualRecordAddDataFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationIndividualRecordAddDataFormData)

        ''' <summary>
        ''' The context and contextRecordId arguments are not used, so the result depends only on
        ''' provider; the form takes no parent record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As EducationIndividualRecordAddDataFormData
            Dim result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationIndividualRecordAddDataForm.LoadData(provider)
            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This must stay identical to the Save activity's spec name so that both
                ' activities point at one form spec.
                Return "Education Individual Record Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add individuals, including biographical information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty context record type means the form opens without a parent record, which
                ' is why contextRecordId is ignored when loading.
                Return ""
            End Get
        End Property

    End Class

End Namespace
