' Loads the system format for displaying individual names, for use as a workflow activity.
' ExecuteDataFormLoad calls the client's LoadData with just the service provider and returns the
' typed result. The catalog properties describe the activity with constant text and an empty
' record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' Manage the system format for displaying individual names.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "IndividualDisplayNameFormatViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class IndividualDisplayNameFormatViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualDisplayNameFormatViewFormData)

    ''' <summary>
    ''' The context and recordId parameters are present only to satisfy the override. Neither
    ''' affects what LoadData receives.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualDisplayNameFormatViewFormData
      ' Whatever LoadData returns, or throws, passes straight back through this method.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualDisplayNameFormatViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Display Name Format View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Same wording as the class summary.
        Return "Manage the system format for displaying individual names."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty, consistent with a load that takes no record ID.
        Return ""
      End Get
    End Property
  End Class

End Namespace
