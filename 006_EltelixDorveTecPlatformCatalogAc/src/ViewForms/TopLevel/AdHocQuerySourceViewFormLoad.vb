' Loads AdHocQuerySourceViewFormData through AdHocQuerySourceViewForm.LoadData, which is given
' only the web service provider. Like every loader in the TopLevel folder, it reports an empty
' record type, and its catalog strings are constants.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AdHocQuerySourceViewForm (Load)")> _
Public NotInheritable Class AdHocQuerySourceViewFormLoad
    Inherits ViewFormLoad(Of AdHocQuerySourceViewFormData)  
    ''' <summary>
    ''' recordId is part of the override's signature but is not forwarded. The result comes from the
    ''' provider call alone and is returned unchecked.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AdHocQuerySourceViewFormData
        Dim formdata As AdHocQuerySourceViewFormData = Nothing
        formdata = AdHocQuerySourceViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "AdHoc Query Source View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' ExportDefinitionSourceViewFormLoad uses the same description text.
            Return "Displays the list of available query views."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Every TopLevel loader in this document returns this same empty value.
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
