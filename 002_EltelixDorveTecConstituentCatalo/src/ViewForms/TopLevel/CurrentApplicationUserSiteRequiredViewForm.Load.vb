' Provides, as a workflow activity, the view that loads whether the current application user must
' enter a site. ExecuteDataFormLoad passes nothing but the service provider to LoadData and
' returns the typed data. The catalog properties give the activity a fixed name, a description and
' an empty record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' View whether the current app user is required to enter a site for data entry.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CurrentApplicationUserSiteRequiredViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class CurrentApplicationUserSiteRequiredViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.CurrentApplicationUserSiteRequiredViewFormData)

    ''' <summary>
    ''' The record ID from the base signature is not sent. Any per-user difference in the result can
    ''' only come through the provider that is passed.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.CurrentApplicationUserSiteRequiredViewFormData
      ' No exception handling here, so errors from the client call surface to the caller
      ' unchanged.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.CurrentApplicationUserSiteRequiredViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Current Application User Site Required View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Identical to the class summary comment.
        Return "View whether the current app user is required to enter a site for data entry."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Left empty, as for the other loads that take only the provider.
        Return ""
      End Get
    End Property
  End Class

End Namespace
