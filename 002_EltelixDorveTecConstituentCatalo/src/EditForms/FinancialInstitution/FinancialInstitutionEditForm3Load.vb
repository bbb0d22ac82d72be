' Supplies the load step for Financial Institution Edit Form 3 as a workflow activity.
' ExecuteDataFormLoad fetches a FinancialInstitutionEditForm3Data for a record id through the
' web-API client, and the spec-data properties name the form. Unlike Edit Form 2, it declares no
' input arguments and assigns no values. FinancialInstitutionEditForm3Save is its counterpart and
' returns the same spec strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Namespace EditForms.FinancialInstitution
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FinancialInstitutionEditForm3 (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class FinancialInstitutionEditForm3Load
        Inherits EditFormLoad(Of FinancialInstitutionEditForm3Data)

        ''' <summary>
        ''' Passes provider and recordId straight to the client's LoadData and returns its result
        ''' unchanged; context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As FinancialInstitutionEditForm3Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm3.LoadData(provider, recordId)
        End Function

#Region "Spec Data"
        ''' <summary>
        ''' These strings must match FinancialInstitutionEditForm3Save's, since both activities
        ''' describe one catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a constituent financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property
#End Region

    End Class
End Namespace
