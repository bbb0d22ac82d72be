' Wraps the constituent update batch business address validation form data in four workflow
' activities that share one form data type and identical catalog strings. The Save activity adds
' nothing beyond its catalog strings. The Load activity only fetches form data by record ID
' through the web API client, and the Assign Values activity only copies bound arguments into a
' form data object. The combined edit form activity repeats the load and assign logic of those two
' in one class.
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
  ''' Declares no arguments or overrides of its own, so all save behaviour comes from EditFormSave.
  ''' Its three catalog strings match those of the other three classes word for word.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchBusinessAddressValidationEditDataForm (Save)")>
  <Designer(GetType(EditFormSaveDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchBusinessAddressValidationEditDataFormSave
    Inherits EditFormSave(Of ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)

#Region "Asset Code Generation"
#End Region

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Business Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to retrieve and save data when validating business addresses in constituent update batch."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Load-only activity. Its one override hands the provider and record ID straight to the client's
  ''' LoadData, the same call the combined form makes.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentUpdateBatchBusinessAddressValidationEditDataForm (Load)")>
  <Designer(GetType(EditFormLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentUpdateBatchBusinessAddressValidationEditDataFormLoad
    Inherits EditFormLoad(Of ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentUpdateBatchBusinessAddressValidationEditDataFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchBusinessAddressValidationEditDataForm.LoadData(provider, recordId)
    End Function
#End Region

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Business Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to retrieve and save data when validating business addresses in constituent update batch."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Assign-only activity with no load step. Its eight arguments mirror those of the combined form
  ''' below and write the same form data fields.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchBusinessAddressValidationEditDataForm (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchBusinessAddressValidationEditDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    ''' <summary>
    ''' Country and state are nullable Guids, so a bound expression that evaluates to Nothing clears
    ''' the ID; the other six arguments are strings.
    ''' </summary>
    Public Property BUSINESS_COUNTRYID() As InArgument(Of Nullable(Of Guid))
    Public Property BUSINESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property BUSINESS_CITY() As InArgument(Of String)
    Public Property BUSINESS_STATEID() As InArgument(Of Nullable(Of Guid))
    Public Property BUSINESS_POSTCODE() As InArgument(Of String)
    Public Property BUSINESS_CART() As InArgument(Of String)
    Public Property BUSINESS_DPC() As InArgument(Of String)
    Public Property BUSINESS_LOT() As InArgument(Of String)

    ''' <summary>
    ''' Writes each field only when its argument has a bound expression. A workflow can therefore
    ''' set just BUSINESS_CITY and BUSINESS_POSTCODE and leave the other six fields as they already
    ''' were in fd. The eight checks touch different fields, so their order does not change the
    ''' result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)
      If (Me.BUSINESS_COUNTRYID.Expression IsNot Nothing) Then fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
      If (Me.BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing) Then fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
      If (Me.BUSINESS_CITY.Expression IsNot Nothing) Then fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
      If (Me.BUSINESS_STATEID.Expression IsNot Nothing) Then fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
      If (Me.BUSINESS_POSTCODE.Expression IsNot Nothing) Then fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
      If (Me.BUSINESS_CART.Expression IsNot Nothing) Then fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
      If (Me.BUSINESS_DPC.Expression IsNot Nothing) Then fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
      If (Me.BUSINESS_LOT.Expression IsNot Nothing) Then fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' Combined activity that carries both the assign and load overrides, duplicating the Assign
  ''' Values and Load classes. A field added to the form data needs a new argument and assignment
  ''' line both here and in the Assign Values class, or the two will copy different sets of fields.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchBusinessAddressValidationEditDataForm")>
  <Designer(GetType(EditFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchBusinessAddressValidationEditDataForm
    Inherits EditForm(Of ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)

#Region "Asset Code Generation"
    Public Property BUSINESS_COUNTRYID() As InArgument(Of Nullable(Of Guid))
    Public Property BUSINESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property BUSINESS_CITY() As InArgument(Of String)
    Public Property BUSINESS_STATEID() As InArgument(Of Nullable(Of Guid))
    Public Property BUSINESS_POSTCODE() As InArgument(Of String)
    Public Property BUSINESS_CART() As InArgument(Of String)
    Public Property BUSINESS_DPC() As InArgument(Of String)
    Public Property BUSINESS_LOT() As InArgument(Of String)

    ''' <summary>
    ''' Same logic as the Assign Values class. For example, if only BUSINESS_LOT is bound and it
    ''' evaluates to Nothing, fd.BUSINESS_LOT becomes Nothing and the other seven fields keep their
    ''' values.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As ConstituentUpdateBatchBusinessAddressValidationEditDataFormData)
      If (Me.BUSINESS_COUNTRYID.Expression IsNot Nothing) Then fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
      If (Me.BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing) Then fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
      If (Me.BUSINESS_CITY.Expression IsNot Nothing) Then fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
      If (Me.BUSINESS_STATEID.Expression IsNot Nothing) Then fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
      If (Me.BUSINESS_POSTCODE.Expression IsNot Nothing) Then fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
      If (Me.BUSINESS_CART.Expression IsNot Nothing) Then fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
      If (Me.BUSINESS_DPC.Expression IsNot Nothing) Then fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
      If (Me.BUSINESS_LOT.Expression IsNot Nothing) Then fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
    End Sub

    ''' <summary>
    ''' Identical to the Load class's override; the result comes wholly from the client's LoadData
    ''' for recordId, with no further processing here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentUpdateBatchBusinessAddressValidationEditDataFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchBusinessAddressValidationEditDataForm.LoadData(provider, recordId)
    End Function
#End Region

    ''' <summary>
    ''' Returns the same name as the Save, Load and Assign Values classes, so all four activities
    ''' report one catalog spec name.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Update Batch Business Address Validation Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to retrieve and save data when validating business addresses in constituent update batch."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Constituent Update"
      End Get
    End Property
  End Class
End Namespace
