' Wraps the address data review audit form load as a sealed workflow activity on ViewFormLoad,
' supplying the data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.AddressAudit

Namespace ViewForms.AddressAudit

    <Designer(GetType(ViewFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressDataReviewAuditViewForm (Load)")>
    Public NotInheritable Class AddressDataReviewAuditViewFormLoad
        Inherits ViewFormLoad(Of AddressDataReviewAuditViewFormData)

        ''' <summary>
        ''' The workflow context is ignored; only the provider and recordId reach
        ''' AddressDataReviewAuditViewForm.LoadData, whose typed result is returned unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressDataReviewAuditViewFormData
            Return AddressDataReviewAuditViewForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Differs from the Original variant only in this name, the data type and the LoadData
        ''' target.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Address Data Review Audit View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays values changed for addresses"
            End Get
        End Property

        ''' <summary>
        ''' Record type is "Address Audit", not the "Address" used by the plain address loaders.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address Audit"
            End Get
        End Property
    End Class

End Namespace
