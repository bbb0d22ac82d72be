Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.ConstituentNoteNotification

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNoteNotificationAddForm (Assign Values)")> _
  Public NotInheritable Class ConstituentNoteNotificationAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentNoteNotificationAddFormData)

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

  End Class

End Namespace
