' Activity that only loads the constituent interest add form data. It uses the same load call and
' the same catalog spec values as ConstituentInterestAddForm, but it assigns no arguments. Its
' result has the ConstituentInterestAddFormData type that ConstituentInterestAddFormAssignValues
' edits.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInterest
  <Designer(GetType(AddFormLoadDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInterestAddForm (Load)")>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentInterestAddFormLoad

    Inherits AddFormLoad(Of ConstituentInterestAddFormData)

    ''' <summary>
    ''' These four catalog spec strings repeat the ones in ConstituentInterestAddForm. Changing one
    ''' set without the other makes the two activities describe the same spec differently.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a constituent interest."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Interest Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Interest"
      End Get
    End Property

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInterestAddFormData
      ' This class has a different name, so the full qualification is not needed to disambiguate
      ' here, but it keeps the call identical to the one in ConstituentInterestAddForm.
      Dim formData As ConstituentInterestAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest.ConstituentInterestAddForm.LoadData(provider, contextRecordId)
      Return formData
    End Function

  End Class

End Namespace
