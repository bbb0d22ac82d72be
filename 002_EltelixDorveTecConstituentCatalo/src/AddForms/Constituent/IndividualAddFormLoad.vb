' Workflow activity that only loads the starting data for the individual add form.
' ExecuteDataFormLoad asks the web API client's IndividualAddForm.LoadData for an
' IndividualAddFormData through the given provider. Unlike the organization activity it declares
' no input arguments, and its four CatalogSpec strings are identical to those of
' IndividualAddFormSave.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner))> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "IndividualAddForm (Load)")> _
  Public NotInheritable Class IndividualAddFormLoad
    Inherits AddFormLoad(Of IndividualAddFormData)

    ''' <summary>
    ''' Returns whatever LoadData yields for the provider as this activity's form data.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, _
      provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualAddFormData

      ' Global qualification pins the call to the web API client's IndividualAddForm type, whose
      ' namespace is also imported above.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualAddForm.LoadData(provider)

    End Function


    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Add Form"
      End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add individuals, including biographical and contact information."
      End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
