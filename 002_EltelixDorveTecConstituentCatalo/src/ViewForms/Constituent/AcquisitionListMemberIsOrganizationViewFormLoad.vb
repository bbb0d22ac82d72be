' Wraps the check of whether a constituent or acquisition list member is an organization as a
' sealed workflow activity on ViewFormLoad, with its data type, fetch call and catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent

Namespace ViewForms.Constituent

    ''' <summary>
    ''' Same designer and toolbox wiring as the other loaders.
    ''' </summary>
    <Designer(GetType(ViewFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AcquisitionListMemberIsOrganizationViewForm (Load)")>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    Public NotInheritable Class AcquisitionListMemberIsOrganizationViewFormLoad
        Inherits ViewFormLoad(Of AcquisitionListMemberIsOrganizationViewFormData)

        ''' <summary>
        ''' The context parameter is unused; recordId is forwarded unchanged, so the result is
        ''' whatever AcquisitionListMemberIsOrganizationViewForm.LoadData returns for it, exceptions
        ''' included.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AcquisitionListMemberIsOrganizationViewFormData
            Return AcquisitionListMemberIsOrganizationViewForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Acquisition List Member Is Organization View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform is used to determine if a constituent or acquisition list member is an organization."
            End Get
        End Property

        ''' <summary>
        ''' Reported as "Constituent" although the description also covers acquisition list members;
        ''' the record type is a single fixed string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
