' Wraps the load of the constituent linked to an application user as a sealed workflow activity on
' ViewFormLoad, with its data type, fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ApplicationUser

Namespace ViewForms.ApplicationUser

    ''' <summary>
    ''' Designer and toolbox attributes match the sibling loaders; only the label text differs.
    ''' </summary>
    <Designer(GetType(ViewFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AppUserConstituentViewForm (Load)")>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    Public NotInheritable Class AppUserConstituentViewFormLoad
        Inherits ViewFormLoad(Of AppUserConstituentViewFormData)

        ''' <summary>
        ''' No context or id checks happen here; provider and recordId pass straight to
        ''' AppUserConstituentViewForm.LoadData and any exception propagates.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AppUserConstituentViewFormData
            Return AppUserConstituentViewForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "AppUser Constituent View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used for viewing the constituent that is associated with an appuser."
            End Get
        End Property

        ''' <summary>
        ''' The reported record type is "Application User", while the loaded data concerns the
        ''' associated constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Application User"
            End Get
        End Property
    End Class

End Namespace
