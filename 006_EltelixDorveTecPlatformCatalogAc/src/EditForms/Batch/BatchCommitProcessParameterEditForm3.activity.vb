' Save and load activities for the third batch commit form, both typed to
' BatchCommitProcessParameterEditForm3Data and reporting the same catalog name. The load class
' fetches the data for a record ID from the client's LoadData. The save class adds nothing beyond
' metadata and leaves saving to EditFormSave. Neither class declares workflow arguments, so these
' activities set no field of the form data.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

  ''' <summary>
  ''' Holds only metadata; saving BatchCommitProcessParameterEditForm3Data is left to EditFormSave.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm3 (Save)")> _
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditForm3Save
    Inherits EditFormSave(Of BatchCommitProcessParameterEditForm3Data)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Commit Process Parameter Edit Form 3"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch"
      End Get
    End Property
  End Class


  <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitProcessParameterEditForm3 (Load)")> _
  <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditForm3Load
    Inherits EditFormLoad(Of BatchCommitProcessParameterEditForm3Data)

    ''' <summary>
    ''' Hands the provider and record ID to the client class's LoadData; the Global path keeps the
    ''' name bound to that client class.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditForm3Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm3.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Matches the Save class's name, so both activities describe one spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Commit Process Parameter Edit Form 3"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch"
      End Get
    End Property
  End Class

End Namespace
