' Wraps the financial institution edit form as two workflow activities. The save activity only
' supplies catalog names to its base class. The load activity fetches the form data for a record
' ID through the web API client. Both return the same fixed name, description and record type, so
' a change to one set of strings has to be made in the other to keep them matching.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace EditForms.FinancialInstitution

    ''' <summary>This form is for editing a financial institution.</summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm (Save)")>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class FinancialInstitutionEditFormSave
        Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData)

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The save activity overrides nothing but these three strings; any saving it does
                ' is inherited.
                Return "Financial Institution Edit Form"
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a financial institution."
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property

    End Class


    ''' <summary>
    ''' The load activity's only behavior beyond its catalog strings is ExecuteDataFormLoad.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FinancialInstitutionEditForm (Load)")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class FinancialInstitutionEditFormLoad
        Inherits EditFormLoad(Of FinancialInstitutionEditFormData)

        ''' <exclude />
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As FinancialInstitutionEditFormData
            ' Passes the provider and record ID through unchanged, so whatever LoadData returns or
            ' throws reaches the caller as is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm.LoadData(provider, recordId)
        End Function

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Same literal as the save activity's CatalogSpecName.
                Return "Financial Institution Edit Form"
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' Matches the save activity's description word for word.
                Return "This form is for editing a financial institution."
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property

    End Class

End Namespace
