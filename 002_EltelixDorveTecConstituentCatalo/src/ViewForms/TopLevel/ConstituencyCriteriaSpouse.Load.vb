Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' Shows information about spouse constituency criteria.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituencyCriteriaSpouse (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class ConstituencyCriteriaSpouseLoad
    Inherits ViewFormLoad(Of WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSpouseData)

    ''' <summary>
    ''' recordId is not used; LoadData receives only the provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSpouseData
      ' WebApiClient here is a partial name, resolved through the enclosing
      ' Eltelix.DorveTec.Constituent.Catalog namespace. A namespace or type named WebApiClient
      ' declared nearer to this one would be found first and change what this binds to.
      Return WebApiClient.ViewForms.TopLevel.ConstituencyCriteriaSpouse.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituency Criteria Spouse"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Shows information about spouse constituency criteria."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

End Namespace
