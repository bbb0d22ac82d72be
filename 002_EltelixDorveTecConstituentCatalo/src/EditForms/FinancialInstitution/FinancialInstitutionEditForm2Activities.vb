' Two workflow activities for the financial institution edit form 2 data type: one saves a form
' data instance through the EditFormSave base, and one loads it through the EditFormLoad base. The
' load activity gets its data by passing the provider and record ID from its base to the web API
' client's FinancialInstitutionEditForm2.LoadData. Both classes report the same catalog name,
' description and record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.FinancialInstitution

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class FinancialInstitutionEditForm2Save
        Inherits EditFormSave(Of FinancialInstitutionEditForm2Data)

        ''' <summary>
        ''' Keep this equal to the Load activity's name below so both activities describe the same
        ''' catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Financial Institution"
            End Get
        End Property
    End Class

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FinancialInstitutionEditForm2 (Load)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class FinancialInstitutionEditForm2Load
        Inherits EditFormLoad(Of FinancialInstitutionEditForm2Data)

        ''' <summary>
        ''' Returns whatever LoadData returns for the record ID, with no extra handling; the context
        ''' argument is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2Data
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Financial Institution"
            End Get
        End Property
    End Class

End Namespace
