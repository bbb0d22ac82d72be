' Offers three workflow activities for the calendar user settings edit form: a save step, a load
' step and a combined form activity. The load step and the combined form both fetch data by
' passing the service provider and record id to the web API client's
' CalendarUserSettingsEditDataForm.LoadData. All three classes report the same catalog name,
' description and record type. The save step overrides only those catalog strings and adds no
' logic of its own.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CalendarCatalog
  ''' <summary>
  ''' Only the catalog strings are overridden here; the Designer attribute selects
  ''' EditFormSaveDesigner, while the other two classes in this file select EditFormLoadDesigner and
  ''' EditFormDesigner.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CalendarUserSettingsEditDataForm (Save)")> <Designer(GetType(EditFormSaveDesigner))> Public NotInheritable Class CalendarUserSettingsEditDataFormSave
    Inherits EditFormSave(Of CalendarUserSettingsEditDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Calendar User Settings Edit Data Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit the calendar user settings."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Calendar Catalog"
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Unlike the combined form declared below, this activity overrides only the load and the catalog
  ''' strings and has no AssignValuesToFormData of its own.
  ''' </summary>
  <Designer(GetType(EditFormLoadDesigner))> <GeneratedCode("BBMetalWeb", "2010.4.02.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CalendarUserSettingsEditDataForm (Load)")> Public NotInheritable Class CalendarUserSettingsEditDataFormLoad
    Inherits EditFormLoad(Of CalendarUserSettingsEditDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(
      context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
      recordId As String) As CalendarUserSettingsEditDataFormData
      ' Fully qualified through Global because the bare name would bind to the
      ' CalendarUserSettingsEditDataForm activity declared in this same namespace instead of the
      ' client type; context is not used.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog.CalendarUserSettingsEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Calendar User Settings Edit Data Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit the calendar user settings."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Calendar Catalog"
      End Get
    End Property
  End Class

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CalendarUserSettingsEditDataForm")> <Designer(GetType(EditFormDesigner))> Public NotInheritable Class CalendarUserSettingsEditDataForm
    Inherits EditForm(Of CalendarUserSettingsEditDataFormData)

    ''' <summary>
    ''' Empty: this class declares no argument properties, so fd is left exactly as loaded.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CalendarUserSettingsEditDataFormData)
    End Sub
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CalendarUserSettingsEditDataFormData
      ' This is the same client call as in the load activity, qualified through Global because
      ' this enclosing class has the same simple name.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog.CalendarUserSettingsEditDataForm.LoadData(provider, recordId)
    End Function
    ''' <summary>
    ''' These three strings match the save and load classes word for word; changing them here does
    ''' not change the other classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Calendar User Settings Edit Data Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit the calendar user settings."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Calendar Catalog"
      End Get
    End Property
  End Class
End Namespace
