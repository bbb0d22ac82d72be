' Defines two workflow activities over the record-types default search edit form data: one loads
' that data through the web service provider, and the other is an assign-values step. The load
' goes through the web API client's LoadData with only the provider, so the record id handed to
' the activity is never passed on. Both classes bind their generic base to the same form data
' type, so what the edit activity loads is the type the assign-values step receives.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel

  ''' <summary>
  ''' The attributes give the workflow designer this activity's toolbox icon and display name and
  ''' attach EditFormDesigner as its design surface; the CatalogSpec properties below return fixed
  ''' text for the catalog.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordTypesDefaultSearchEditForm")>
  <Designer(GetType(EditFormDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RecordTypesDefaultSearchEditForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Record Types Default Search Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edit form used to update the default search list asigned to each record type"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return ""
      End Get
    End Property

    ''' <summary>
    ''' The override has no body, so this activity sets no values on fd itself.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData)
    End Sub

    ''' <summary>
    ''' context and recordId fit the base signature but are unused; the result is whatever the
    ''' client's LoadData returns for this provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData
      Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditForm.LoadData(provider)
    End Function
  End Class

  ''' <summary>
  ''' Toolbox entry for the assign-values variant of the same form, typed to the same form data as
  ''' the activity above.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RecordTypesDefaultSearchEditForm (Assign Values)")>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RecordTypesDefaultSearchEditFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData)

    ''' <summary>
    ''' Also empty, so fd is not changed here.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData)
    End Sub

  End Class


End Namespace
