' Wraps the Address View Form 2 load as a sealed workflow activity on ViewFormLoad, supplying the
' data type, the fetch call and fixed catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Address

Namespace ViewForms.Address

    <Designer(GetType(ViewFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressViewForm2 (Load)")>
    Public NotInheritable Class AddressViewForm2Load
        Inherits ViewFormLoad(Of AddressViewForm2Data)

        ''' <summary>
        ''' Context goes unused; recordId reaches LoadData unchecked and nothing is caught, so empty
        ''' ids and service failures are left to LoadData and the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressViewForm2Data
            Return AddressViewForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Only this name and the data type set this class apart from AddressViewFormLoad, whose
        ''' description and record type match.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Address View Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used for viewing Address records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address"
            End Get
        End Property
    End Class

End Namespace
