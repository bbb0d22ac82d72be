' Wraps the load of a constituent's primary address country as a sealed workflow activity on
' ViewFormLoad, supplying the data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent

Namespace ViewForms.Constituent

    <Designer(GetType(ViewFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstitentPrimaryAddressCountryViewForm (Load)")>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    Public NotInheritable Class ConstitentPrimaryAddressCountryViewFormLoad
        Inherits ViewFormLoad(Of ConstitentPrimaryAddressCountryViewFormData)

        ''' <summary>
        ''' The workflow context is not read; recordId is forwarded unchecked, and the typed result
        ''' or any exception from ConstitentPrimaryAddressCountryViewForm.LoadData passes straight
        ''' through.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstitentPrimaryAddressCountryViewFormData
            Return ConstitentPrimaryAddressCountryViewForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Catalog name, description and record type are literals, so changing one here alters what
        ''' this class reports without touching the data path.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constitent Primary Address Country View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This view form displays the primary address country for the given constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Record type matches the other Constituent loaders.
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
