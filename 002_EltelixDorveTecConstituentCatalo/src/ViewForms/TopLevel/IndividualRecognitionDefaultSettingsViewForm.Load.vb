' Exposes the default settings for individual recognitions as a workflow activity. Its load is
' independent of any record: ExecuteDataFormLoad hands only the service provider to LoadData and
' returns the typed data. The three catalog properties are fixed name, description and empty
' record-type strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' Shows default settings for individual recognitions.
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "IndividualRecognitionDefaultSettingsViewForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class IndividualRecognitionDefaultSettingsViewFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualRecognitionDefaultSettingsViewFormData)

    ''' <summary>
    ''' Although a record ID arrives through the base signature, it is dropped, so different IDs
    ''' give the same request to LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualRecognitionDefaultSettingsViewFormData
      ' There is no Try block, so any failure of the client call propagates to the caller as is.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.IndividualRecognitionDefaultSettingsViewForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Recognition Default Settings View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Copies the class summary text word for word.
        Return "Shows default settings for individual recognitions."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty record type, matching the provider-only load above.
        Return ""
      End Get
    End Property
  End Class

End Namespace
