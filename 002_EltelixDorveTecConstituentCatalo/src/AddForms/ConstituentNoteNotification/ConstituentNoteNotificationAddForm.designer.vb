Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.CatalogActivities.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification

Namespace AddForms.ConstituentNoteNotification

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteNotificationAddForm")> _
  <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
  Public NotInheritable Class ConstituentNoteNotificationAddForm
    Inherits AddForm(Of ConstituentNoteNotificationAddFormData)

    Public Property RECORDTYPE As System.Activities.InArgument(Of String)
    Public Property DISPLAYNOTIFICATIONWINDOW As System.Activities.InArgument(Of Boolean?)
    Public Property VALIDUNTIL As System.Activities.InArgument(Of Date?)
    Public Property APPUSERIDSETREGISTERID As System.Activities.InArgument(Of Guid?)
    Public Property APPLYTOCODE As System.Activities.InArgument(Of ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentNoteNotificationAddFormData)

      If RECORDTYPE.Expression IsNot Nothing Then
        fd.RECORDTYPE = RECORDTYPE.Get(context)
      End If

      If DISPLAYNOTIFICATIONWINDOW.Expression IsNot Nothing Then
        fd.DISPLAYNOTIFICATIONWINDOW = DISPLAYNOTIFICATIONWINDOW.Get(context)
      End If

      If VALIDUNTIL.Expression IsNot Nothing Then
        fd.VALIDUNTIL = VALIDUNTIL.Get(context)
      End If

      If APPUSERIDSETREGISTERID.Expression IsNot Nothing Then
        fd.APPUSERIDSETREGISTERID = APPUSERIDSETREGISTERID.Get(context)
      End If

      If APPLYTOCODE.Expression IsNot Nothing Then
        fd.APPLYTOCODE = APPLYTOCODE.Get(context)
      End If

    End Sub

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
