' Fetches FiscalYearFinalMonthViewFormData from FiscalYearFinalMonthViewForm.LoadData using only
' the provider. The class is a sealed ViewFormLoad(Of FiscalYearFinalMonthViewFormData) workflow
' activity. Its catalog strings are constants, and its record type is empty like the other
' TopLevel loaders.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "FiscalYearFinalMonthViewForm (Load)")> _
Public NotInheritable Class FiscalYearFinalMonthViewFormLoad
    Inherits ViewFormLoad(Of FiscalYearFinalMonthViewFormData)  
    ''' <summary>
    ''' The call takes no record ID, so recordId has no effect on what LoadData returns here. The
    ''' result is passed back without checks, and failures are not caught.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As FiscalYearFinalMonthViewFormData
        Dim formdata As FiscalYearFinalMonthViewFormData = Nothing
        formdata = FiscalYearFinalMonthViewForm.LoadData(provider)
        Return formdata
    End Function
    ''' <summary>
    ''' Each catalog property is read-only and returns a literal, so repeated reads always yield the
    ''' same text.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Fiscal Year Final Month View Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Provides a view of the final month in the fiscal year in the system."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
