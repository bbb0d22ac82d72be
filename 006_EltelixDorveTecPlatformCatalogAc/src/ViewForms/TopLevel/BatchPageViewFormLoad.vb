' Builds BatchPageViewFormData by calling BatchPageViewForm.LoadData with just the provider,
' inside a workflow activity derived from ViewFormLoad(Of BatchPageViewFormData). Its three
' catalog properties are constants, and the record type is left empty, as in the other TopLevel
' loaders.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BatchPageViewForm (Load)")> _
Public NotInheritable Class BatchPageViewFormLoad
    Inherits ViewFormLoad(Of BatchPageViewFormData)  
    ''' <summary>
    ''' Only the provider reaches LoadData. The recordId parameter is not passed on, so the returned
    ''' data cannot vary with it through this call.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BatchPageViewFormData
        Dim formdata As BatchPageViewFormData = Nothing
        formdata = BatchPageViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Page View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used by the Batch page for input into properties defined as expressions."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
