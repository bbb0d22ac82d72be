' Obtains ImportProcessExpressionViewFormData from ImportProcessExpressionViewForm.LoadData, which
' is called with only the provider. Its description names the Import page, but the code itself
' just forwards the call and reports constant catalog strings with an empty record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ImportProcessExpressionViewForm (Load)")> _
Public NotInheritable Class ImportProcessExpressionViewFormLoad
    Inherits ViewFormLoad(Of ImportProcessExpressionViewFormData)  
    ''' <summary>
    ''' recordId is not forwarded. The returned data, possibly Nothing, goes straight back, and any
    ''' exception from LoadData is left to the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessExpressionViewFormData
        Dim formdata As ImportProcessExpressionViewFormData = Nothing
        formdata = ImportProcessExpressionViewForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Import Process Expression View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Expression data form for the Import page."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Empty, as in every TopLevel loader.
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
