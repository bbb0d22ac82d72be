' Wraps the tribute acknowledgement preview load as a workflow activity that works on a single
' record. ExecuteDataFormLoad hands the provider and the record ID to the client's LoadData and
' returns that call's typed result. The catalog properties describe the activity with a constant
' name, a description and the "Revenue Tribute Letter" record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.RevenueTributeLetter

  ''' <summary>
  ''' This dataform template displays an constituent correspondence preview for tribute acknowledgement correspondence.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CorrespondencePreviewTributeAcknowledgementViewForm2 (Load)")>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class CorrespondencePreviewTributeAcknowledgementViewForm2Load
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueTributeLetter.CorrespondencePreviewTributeAcknowledgementViewForm2Data)

    ''' <summary>
    ''' Only provider and recordId are used; the CodeActivityContext is accepted because the base
    ''' method declares it.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueTributeLetter.CorrespondencePreviewTributeAcknowledgementViewForm2Data
      ' There is no Try block, so any exception LoadData raises passes through this method to the
      ' caller.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueTributeLetter.CorrespondencePreviewTributeAcknowledgementViewForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Preview Tribute Acknowledgement View Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' This returns the same sentence as the class summary comment, so the two stay in step
        ' only if both are edited.
        Return "This dataform template displays an constituent correspondence preview for tribute acknowledgement correspondence."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' This record type differs from the plain acknowledgement form's "Revenue Letter",
        ' although the two classes are otherwise alike.
        Return "Revenue Tribute Letter"
      End Get
    End Property
  End Class

End Namespace
