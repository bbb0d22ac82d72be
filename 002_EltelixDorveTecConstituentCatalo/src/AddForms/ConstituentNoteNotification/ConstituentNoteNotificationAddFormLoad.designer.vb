Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.CatalogActivities.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification

Namespace AddForms.ConstituentNoteNotification

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentNoteNotificationAddForm (Load)")> _
  <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
  Public NotInheritable Class ConstituentNoteNotificationAddFormLoad
    Inherits AddFormLoad(Of ConstituentNoteNotificationAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentNoteNotificationAddFormData
      Dim data As ConstituentNoteNotificationAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification.ConstituentNoteNotificationAddForm.LoadData(provider, contextRecordId)
      Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Note Notification Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a new constituent note notification."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent Note Notification"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Constituent Note"
      End Get
    End Property

  End Class

End Namespace
