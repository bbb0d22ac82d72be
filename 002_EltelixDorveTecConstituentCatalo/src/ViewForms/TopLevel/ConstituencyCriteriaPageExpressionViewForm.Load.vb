' Offers the constituency criteria page expression form as a workflow activity with a
' record-independent load. ExecuteDataFormLoad forwards only the service provider to the
' client-side LoadData and returns its typed data. The catalog properties supply the activity's
' fixed name, description and empty record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' This view form is used as the expression form for the constituency criteria page.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituencyCriteriaPageExpressionViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class ConstituencyCriteriaPageExpressionViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaPageExpressionViewFormData)

    ''' <summary>
    ''' The recordId parameter is present because the base method declares it. The call below drops
    ''' it, so the result does not vary with the ID given.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaPageExpressionViewFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaPageExpressionViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituency Criteria Page Expression View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Matches the class summary comment word for word.
        Return "This view form is used as the expression form for the constituency criteria page."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' An empty record type, consistent with a load that takes no record ID.
        Return ""
      End Get
    End Property
  End Class

End Namespace
