' Wraps the expression-input load for the constituent history page as a sealed workflow activity
' on ViewFormLoad, with its data type, fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent

Namespace ViewForms.Constituent

    <Designer(GetType(ViewFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentHistoryPageExpressionViewForm (Load)")>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    Public NotInheritable Class ConstituentHistoryPageExpressionViewFormLoad
        Inherits ViewFormLoad(Of ConstituentHistoryPageExpressionViewFormData)

        ''' <summary>
        ''' The workflow context is ignored; provider and recordId go straight to
        ''' ConstituentHistoryPageExpressionViewForm.LoadData, and its result or exception reaches
        ''' the caller unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentHistoryPageExpressionViewFormData
            Return ConstituentHistoryPageExpressionViewForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Name, description and record type are constants, so every instance reports the same
        ''' catalog entry.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent History Page Expression View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used by the Constituent History Page for input into properties defined as expressions."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Same "Constituent" record type as the other page expression loaders.
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
