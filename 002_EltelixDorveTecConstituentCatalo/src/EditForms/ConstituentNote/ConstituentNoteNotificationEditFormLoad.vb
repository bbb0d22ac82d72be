' Defines a load-only workflow activity that fetches ConstituentNoteNotificationEditFormData for a
' record id through the web API client's ConstituentNoteNotificationEditForm.LoadData. It has no
' argument properties and no assign step. Its catalog strings name it as the notification edit
' form, but it shares the Constituent Note record type with the other note forms.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentNoteNotificationEditForm (Load)")> _
  <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
  Public NotInheritable Class ConstituentNoteNotificationEditFormLoad
      Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteNotificationEditFormData)

      ''' <summary>
      ''' The Global prefix anchors name lookup at the root namespace, so the client's
      ''' ConstituentNoteNotificationEditForm is reached whatever this project's
      ''' EditForms.ConstituentNote namespace contains; context is not used.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad( _
              context As CodeActivityContext, _
              provider As DorveTecWebServiceProvider, _
              recordId As String) As ConstituentNoteNotificationEditFormData
          Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteNotificationEditForm.LoadData(provider, recordId)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
          Get
              Return "Constituent Note Notification Edit Form"
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
          Get
              Return "Edits an existing notification."
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
          Get
              Return "Constituent Note"
          End Get
      End Property

  End Class
End Namespace
