' Provides the load step for the functional area add form. ExecuteDataFormLoad returns the web API
' client's LoadData result for the provider. The contextRecordId parameter is ignored, consistent
' with the empty context record type. There are no input arguments, and everything else comes from
' AddFormLoad.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea

Namespace AddForms.FunctionalArea

    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "FunctionalAreaAddForm (Load)")> _
    Public NotInheritable Class FunctionalAreaAddFormLoad
        Inherits AddFormLoad(Of FunctionalAreaAddFormData)

        ''' <summary>
        ''' Only the provider is passed to LoadData. Any contextRecordId supplied is discarded, so
        ''' every call gets data built without a context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As FunctionalAreaAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.FunctionalArea.FunctionalAreaAddForm.LoadData(provider)
        End Function
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Functional Area Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a functional area to the system"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Functional Area"
            End Get
        End Property

        ''' <summary>
        ''' This is an empty string, matching FunctionalAreaAddForm and FunctionalAreaAddFormSave.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
