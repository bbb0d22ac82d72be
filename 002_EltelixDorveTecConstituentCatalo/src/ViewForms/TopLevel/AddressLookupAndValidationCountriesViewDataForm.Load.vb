' Exposes the address lookup and validation countries view data form as a workflow activity whose
' load does not depend on any record. ExecuteDataFormLoad passes only the service provider to
' LoadData and returns the result. The catalog properties give a fixed name, a description and an
' empty record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.TopLevel

  ''' <summary>
  ''' Returns data for use by the zip lookup and address validation features
  ''' </summary>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "AddressLookupAndValidationCountriesViewDataForm (Load)")>
  <Designer(GetType(ViewFormLoadDesigner))>
  Public NotInheritable Class AddressLookupAndValidationCountriesViewDataFormLoad
    Inherits ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.AddressLookupAndValidationCountriesViewDataFormData)

    ''' <summary>
    ''' The override keeps recordId and context to match the base signature, but neither is used.
    ''' Calls that differ only in their ID therefore reach LoadData in the same way.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.AddressLookupAndValidationCountriesViewDataFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.TopLevel.AddressLookupAndValidationCountriesViewDataForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        ' Unlike the other forms here, this name keeps the run-together form name instead of
        ' spaced words.
        Return "AddressLookupAndValidationCountries View Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Returns data for use by the zip lookup and address validation features"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' Empty, like every other form in this set whose LoadData takes only the provider.
        Return ""
      End Get
    End Property
  End Class

End Namespace
