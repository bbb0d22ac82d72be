' Defines two workflow activities for the individual add form, one for saving and one for loading,
' both built on the same generic form data type so that data loaded by one has the type the other
' works with. Neither class holds state. Each supplies only catalog spec metadata, and the load
' activity also fetches the form's starting data.
Namespace AddForms.Constituent

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordAddDataForm (Save)")> _
Public NotInheritable Class IndividualRecordAddDataFormSave
  Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData)

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      ' The load activity returns this same name, so a rename must be made in both classes.
      Return "Individual Record Add Data Form"

    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This dataform template is used to add individuals, including biographical and contact information."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      ' Both activities report the same record type, which ties them to constituent records.
      Return "Constituent"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return ""
    End Get
  End Property

End Class

<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualRecordAddDataForm (Load)")> _
Public NotInheritable Class IndividualRecordAddDataFormLoad
  Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData)

  ''' <summary>
  ''' The result comes straight from the shared LoadData call on the generated client form class,
  ''' which receives only the provider; the data is returned as received, with nothing set here.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData

    Dim data As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddDataFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddDataForm.LoadData(provider)

    Return data

  End Function

  ''' <summary>
  ''' These four properties must stay word for word the same as the save activity's.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Individual Record Add Data Form"

    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This dataform template is used to add individuals, including biographical and contact information."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Constituent"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return ""
    End Get
  End Property

End Class
End Namespace
