' Wraps the original-values address audit form load as a sealed workflow activity on ViewFormLoad,
' supplying the data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.AddressAudit

Namespace ViewForms.AddressAudit

    ''' <summary>
    ''' Attribute order differs from sibling loaders but has no effect.
    ''' </summary>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressDataReviewAuditOriginalViewForm (Load)")>
    <Designer(GetType(ViewFormLoadDesigner))>
    Public NotInheritable Class AddressDataReviewAuditOriginalViewFormLoad
        Inherits ViewFormLoad(Of AddressDataReviewAuditOriginalViewFormData)

        ''' <summary>
        ''' recordId reaches LoadData unchecked and nothing is caught here, so failures from the web
        ''' service propagate to the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressDataReviewAuditOriginalViewFormData
            Return AddressDataReviewAuditOriginalViewForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Address Data Review Audit Original View Form"
            End Get
        End Property

        ''' <summary>
        ''' Same description and record type as AddressDataReviewAuditViewFormLoad; the name is the
        ''' catalog string that tells them apart.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays values changed for addresses"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address Audit"
            End Get
        End Property
    End Class

End Namespace
