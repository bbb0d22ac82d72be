Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote

  ''' <summary>
  ''' Save activity for the notification form. Apart from catalog metadata, everything comes from
  ''' EditFormSave.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteNotificationEditForm (Save)")> _
  <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
  Public NotInheritable Class ConstituentNoteNotificationEditFormSave
      Inherits EditFormSave(Of ConstituentNoteNotificationEditFormData)

#Region "From CatalogSpec"

      ''' <summary>
      ''' Same name, description and record type as ConstituentNoteNotificationEditFormLoad.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName() As String
          Get
              ' Each read returns this same literal, so the name is fixed for every instance and
              ' is not configurable at run time.
              Return "Constituent Note Notification Edit Form"
          End Get
      End Property

      ''' <summary>
      ''' This is a read-only override of a member from EditFormSave, with no setter, so the
      ''' description can only change by editing the literal below.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecDescription() As String
          Get
              Return "Edits an existing notification."
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
          Get
              ' The record type is a plain string rather than a type reference, so its exact
              ' spelling and spacing are the whole value, and any edit must be matched by the Load
              ' activity.
              Return "Constituent Note"
          End Get
      End Property
#End Region

  End Class

End Namespace
