' Wraps the Address View Form load as a sealed workflow activity on ViewFormLoad, giving it the
' data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address

Namespace ViewForms.Address

    ''' <summary>
    ''' ViewFormLoadDesigner is attached for the workflow designer; the toolbox attribute passes an
    ''' icon resource name and the label "AddressViewForm (Load)".
    ''' </summary>
    <Designer(GetType(ViewFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressViewForm (Load)")>
    Public NotInheritable Class AddressViewFormLoad
        Inherits ViewFormLoad(Of AddressViewFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressViewFormData
            ' The typed object from the web API client is returned as is, with no mapping or null
            ' check in between.
            Return AddressViewForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Address View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used for viewing Address records."
            End Get
        End Property

        ''' <summary>
        ''' Shared with AddressViewForm2Load.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address"
            End Get
        End Property
    End Class

End Namespace
