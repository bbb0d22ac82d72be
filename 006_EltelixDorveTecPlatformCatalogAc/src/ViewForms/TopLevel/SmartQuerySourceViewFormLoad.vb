' Loads SmartQuerySourceViewFormData through SmartQuerySourceViewForm.LoadData using the web
' service provider alone. Although it shares the smart query subject with the SmartQuery folder,
' it sits in TopLevel. It has no record type and takes no record ID into the load, unlike
' SmartQueryViewFormLoad, which forwards one.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartQuerySourceViewForm (Load)")> _
Public NotInheritable Class SmartQuerySourceViewFormLoad
    Inherits ViewFormLoad(Of SmartQuerySourceViewFormData)  
    ''' <summary>
    ''' A single pass-through call: recordId stays here, and whatever LoadData returns or throws
    ''' reaches the caller unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As SmartQuerySourceViewFormData
        Dim formdata As SmartQuerySourceViewFormData = Nothing
        formdata = SmartQuerySourceViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Source View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Displays the list of available smart query definitions."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Contrasts with the "Smart Query" record type reported by the SmartQuery folder
            ' loaders.
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
