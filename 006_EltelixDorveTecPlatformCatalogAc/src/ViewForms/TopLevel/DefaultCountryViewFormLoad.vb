' Returns DefaultCountryViewFormData obtained by calling DefaultCountryViewForm.LoadData with the
' provider. The class is a sealed workflow activity that subclasses ViewFormLoad(Of
' DefaultCountryViewFormData). No record ID reaches the load, and the catalog record type is
' empty.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

''' <summary>
''' These three attributes are identical on every loader in this document except for the toolbox
''' label text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DefaultCountryViewForm (Load)")> _
Public NotInheritable Class DefaultCountryViewFormLoad
    Inherits ViewFormLoad(Of DefaultCountryViewFormData)  
    ''' <summary>
    ''' The recordId argument from the base signature stays here and is not passed on. LoadData's
    ''' return value and any exception go straight back to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As DefaultCountryViewFormData
        Dim formdata As DefaultCountryViewFormData = Nothing
        formdata = DefaultCountryViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Default Country View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform is used to view the default country ID."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
