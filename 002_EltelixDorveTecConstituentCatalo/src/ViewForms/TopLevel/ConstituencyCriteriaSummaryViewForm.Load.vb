' Makes the constituency criteria summary view form loadable as a workflow activity.
' ExecuteDataFormLoad needs no record: it sends the service provider to LoadData and returns the
' data object it gets back. The catalog properties report a constant name, a description and an
' empty record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' This form displays summary information for the constituency criteria page.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituencyCriteriaSummaryViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class ConstituencyCriteriaSummaryViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSummaryViewFormData)

    ''' <summary>
    ''' Of the three parameters, only provider is passed on. Nothing here catches errors, so a
    ''' failure in LoadData reaches whoever runs the activity.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSummaryViewFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSummaryViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituency Criteria Summary View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Same text as the summary comment on the class.
        Return "This form displays summary information for the constituency criteria page."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty, matching the other provider-only loads in this folder.
        Return ""
      End Get
    End Property
  End Class

End Namespace
