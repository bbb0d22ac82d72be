' Presents the acknowledgement correspondence preview load from the web API client as a workflow
' activity. When the activity runs, ExecuteDataFormLoad passes the service provider and the record
' ID to the client's LoadData and returns the typed data object. The three catalog properties give
' the activity a fixed name, a description and a record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.RevenueLetter

  ''' <summary>
  ''' This dataform template displays an constituent correspondence preview for acknowledgement correspondence.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CorrespondencePreviewAcknowledgementViewForm2 (Load)")>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class CorrespondencePreviewAcknowledgementViewForm2Load
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueLetter.CorrespondencePreviewAcknowledgementViewForm2Data)

    ''' <summary>
    ''' The workflow context is part of the override's signature but is never read. The return type
    ''' has to stay the same as the type argument given to ViewFormLoad in the Inherits clause, so
    ''' changing one means changing the other.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueLetter.CorrespondencePreviewAcknowledgementViewForm2Data
      ' This class does not check recordId; whatever it holds, including Nothing, goes straight to
      ' LoadData.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueLetter.CorrespondencePreviewAcknowledgementViewForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Preview Acknowledgement View Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template displays an constituent correspondence preview for acknowledgement correspondence."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Unlike the TopLevel forms, this form names a record type, and it is one of the forms
        ' whose load forwards recordId.
        Return "Revenue Letter"
      End Get
    End Property
  End Class

End Namespace
