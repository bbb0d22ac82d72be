' Provides the load step for the smart-query-instance export process add form. ExecuteDataFormLoad
' passes the provider and context record ID to the web API client's LoadData and returns the
' resulting form data. Everything else comes from AddFormLoad. The class declares no input
' arguments, so it assigns no values. Values can be set afterwards by the Assign Values activity.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess

Namespace AddForms.ExportProcess

    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ExportProcessFromSmartQueryInstanceAddForm (Load)")> _
    Public NotInheritable Class ExportProcessFromSmartQueryInstanceAddFormLoad
        Inherits AddFormLoad(Of ExportProcessFromSmartQueryInstanceAddFormData)

        ''' <summary>
        ''' The context record ID is passed to LoadData as received. The activity context is not
        ''' used. The result is returned without modification.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ExportProcessFromSmartQueryInstanceAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromSmartQueryInstanceAddForm.LoadData(provider, contextRecordId)
        End Function
        ''' <summary>
        ''' The spec strings here match those of the combined AddForm and Save activities for this
        ''' form, including the trailing space in the description.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Export Process From Smart Query Instance Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds an export process. "
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Export Process"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Smart Query Instance"
            End Get
        End Property
    End Class

End Namespace
