' Wraps the calendar data list color edit form as a workflow activity. It loads data by passing
' the activity's service provider and record id to the web API client's LoadData. Its catalog
' properties return fixed strings for the form name, the description and the record type. It binds
' no input arguments, so its assignment step leaves the loaded data as it is.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CalendarCatalog
  ''' <summary>
  ''' Allows users to change color choices used to render a specific calendar.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CalendarDataListColorEditDataForm")> <Designer(GetType(EditFormDesigner))> Public NotInheritable Class CalendarDataListColorEditDataForm
    Inherits EditForm(Of CalendarDataListColorEditDataFormData)

    ''' <summary>
    ''' Empty override: with no argument properties on this class, nothing is copied onto fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CalendarDataListColorEditDataFormData)
    End Sub

    ''' <summary>
    ''' The Global path is needed because, inside this class, the bare name
    ''' CalendarDataListColorEditDataForm would bind to this activity instead of the client type;
    ''' context is not used.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CalendarDataListColorEditDataFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog.CalendarDataListColorEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Calendar Data List Color Edit Data Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Allows users to change color choices used to render a specific calendar."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Calendar Catalog"
      End Get
    End Property

  End Class
End Namespace
