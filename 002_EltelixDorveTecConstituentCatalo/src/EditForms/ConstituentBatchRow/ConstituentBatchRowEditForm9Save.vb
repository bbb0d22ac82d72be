' Workflow save activity for ConstituentBatchRowEditForm9Data that overrides nothing but three
' catalog strings, so all behaviour beyond them comes from the inherited EditFormSave.
Imports System.CodeDom.Compiler

Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' The save activity for the "ConstituentBatchRowEditForm9" data form.
  ''' </summary>
  ''' <remarks>
  ''' This class can be customized.
  ''' </remarks>
  <ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormSaveDesigner))>
  <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm9 (Save)")>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentBatchRowEditForm9Save
    Inherits Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm9Data)

    ''' <summary>
    ''' Matches the Load activity's CatalogSpecName; each class hard-codes its own copy, so edit
    ''' both together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Batch Row Edit Form 9"
      End Get
    End Property

    ''' <summary>
    ''' Same description string as in the Load activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit Dataform for Constituent batch records."
      End Get
    End Property

    ''' <summary>
    ''' Record type text shared word for word with the Load activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Batch Row"
      End Get
    End Property

  End Class

End Namespace
