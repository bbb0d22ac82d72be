' Provides the load step for the global change add form. ExecuteDataFormLoad passes the provider
' and context record ID to the web API client's LoadData and returns the form data. Everything
' else comes from AddFormLoad. The record type is a global change instance and the context record
' type is a global change.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance

Namespace AddForms.GlobalChangeInstance

    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "GlobalChangeAddForm (Load)")> _
    Public NotInheritable Class GlobalChangeAddFormLoad
        Inherits AddFormLoad(Of GlobalChangeAddFormData)

        ''' <summary>
        ''' The context record ID, a global change per CatalogSpecContextRecordType, is forwarded
        ''' unchanged. The activity context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As GlobalChangeAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm.LoadData(provider, contextRecordId)
        End Function
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Global Change Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for adding a new global change instance."
            End Get
        End Property
        ''' <summary>
        ''' The record type differs from the context record type. The form adds a "Global Change
        ''' Instance" in the context of a "Global Change" record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Global Change Instance"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Global Change"
            End Get
        End Property
    End Class

End Namespace
