#Region "Namespace imports"

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate

#End Region

Namespace EditForms.BatchConstituentUpdate
  ''' <summary>
  ''' Save activity for this form. It adds only the three catalog-spec properties, so all saving
  ''' behaviour comes from the EditFormSave base class, typed to the same form-data class that the
  ''' other three activities use.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchAddressValidationEditDataForm (Save)")>
  <Designer(GetType(EditFormSaveDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataFormSave
    Inherits EditFormSave(Of ConstituentUpdateBatchAddressValidationEditDataFormData)

#Region "Asset Code Generation"
#End Region

    ''' <summary>
    ''' All four classes in this namespace return this exact name. Change all four together, or the
    ''' Save, Load, Assign Values and combined activities will describe the form differently.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' This description is repeated word for word in each of the four classes.
        Return "Used to retrieve and save data when validating addresses."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' The record type is the third string that stays identical in every class here.
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Load activity. Its only logic is the override below, which passes the provider and record ID
  ''' straight to the client's LoadData and returns the result unchanged. It does no checking of its
  ''' own on an empty or missing ID.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentUpdateBatchAddressValidationEditDataForm (Load)")>
  <Designer(GetType(EditFormLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataFormLoad
    Inherits EditFormLoad(Of ConstituentUpdateBatchAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    ''' <summary>
    ''' The context argument is not used. Only provider and recordId reach the web API client.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentUpdateBatchAddressValidationEditDataFormData
      ' Global-qualified because the imported client namespace and this namespace both hold a
      ' class named ConstituentUpdateBatchAddressValidationEditDataForm. Unqualified, the name
      ' would resolve to the activity here.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchAddressValidationEditDataForm.LoadData(provider, recordId)
    End Function
#End Region

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to retrieve and save data when validating addresses."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Assign Values activity. Its override is empty, so adding this step to a workflow changes no
  ''' field of the form data passed to it.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchAddressValidationEditDataForm (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentUpdateBatchAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    ''' <summary>
    ''' Empty, so running this step leaves the form data exactly as it came in.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As ConstituentUpdateBatchAddressValidationEditDataFormData)
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' Combined activity. This one class does the load, through the same LoadData call the Load
  ''' activity makes, and holds the empty assign step. Anything else it does comes from the EditForm
  ''' base class.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchAddressValidationEditDataForm")>
  <Designer(GetType(EditFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataForm
    Inherits EditForm(Of ConstituentUpdateBatchAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    ''' <summary>
    ''' Empty because no arguments are declared, so no loaded value is overwritten.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As ConstituentUpdateBatchAddressValidationEditDataFormData)
    End Sub

    ''' <summary>
    ''' This body is the same as the Load activity's override. If the way the form data is fetched
    ''' changes, update both so the two activities keep returning the same data for a given record
    ''' ID.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentUpdateBatchAddressValidationEditDataFormData
      ' Fully qualified for the same name clash described in the Load activity, since this class
      ' has the same name as the client class it calls.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchAddressValidationEditDataForm.LoadData(provider, recordId)
    End Function
#End Region

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to retrieve and save data when validating addresses."
      End Get
    End Property

    ''' <summary>
    ''' This keeps the same record type as the Save and Load activities, so all three report the
    ''' form under one record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class
End Namespace
