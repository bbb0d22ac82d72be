' Wraps the origination settings view form load as a workflow activity. ExecuteDataFormLoad passes
' the service provider alone to LoadData and returns the typed data, with no use of the record ID.
' The catalog properties give a constant name, a description and an empty record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' Provides a view of origination settings.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "OriginationSettingsViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class OriginationSettingsViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.OriginationSettingsViewFormData)

    ''' <summary>
    ''' The context and recordId are accepted only because the base method declares them; neither is
    ''' read.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.OriginationSettingsViewFormData
      ' The result comes back from LoadData with nothing added or changed, and any exception it
      ' raises is not caught here.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.OriginationSettingsViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Origination Settings View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Identical to the class summary comment.
        Return "Provides a view of origination settings."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty, like the record type of every other TopLevel form shown.
        Return ""
      End Get
    End Property
  End Class

End Namespace
