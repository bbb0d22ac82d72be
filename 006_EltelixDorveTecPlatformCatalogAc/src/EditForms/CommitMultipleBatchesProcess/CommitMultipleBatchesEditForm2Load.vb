' Workflow activity that only loads CommitMultipleBatchesEditForm2Data for a record ID through the
' web API client. It takes no input arguments of its own and returns the same catalog spec text as
' CommitMultipleBatchesEditForm2.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess

Namespace EditForms.CommitMultipleBatchesProcess

  <GeneratedCodeAttribute("SyneTro", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CommitMultipleBatchesEditForm2 (Load)"),
    Designer(GetType(EditFormLoadDesigner))>
  Public NotInheritable Class CommitMultipleBatchesEditForm2Load
    Inherits EditFormLoad(Of CommitMultipleBatchesEditForm2Data)


    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CommitMultipleBatchesEditForm2Data
      ' Global qualification is needed because the bare name CommitMultipleBatchesEditForm2
      ' resolves, in this namespace, to the workflow activity class rather than to the imported
      ' web API client type.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesEditForm2.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings are the same as those in CommitMultipleBatchesEditForm2 and its Save
    ''' activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Commit Multiple Batches Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing a commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

  End Class

End Namespace
