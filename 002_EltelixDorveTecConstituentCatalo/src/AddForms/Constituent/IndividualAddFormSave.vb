' Workflow activity for saving the individual add form; its behaviour comes from AddFormSave with
' IndividualAddFormData as the data type. This class adds only the designer and toolbox attributes
' and the catalog spec strings.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <System.ComponentModel.DesignerAttribute(GetType(AddFormSaveDesigner))>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
                                 "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
                                 "IndividualAddForm (Save)")>
  Public NotInheritable Class IndividualAddFormSave
    Inherits AddFormSave(Of IndividualAddFormData)


    ''' <summary>
    ''' The four spec strings repeat those in IndividualAddFormLoad word for word, so the load and
    ''' save activities describe the same catalog form. Editing one set without the other leaves the
    ''' two out of step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As System.String
      Get
        Return "Individual Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As System.String
      Get
        Return "This dataform template is used to add individuals, including biographical and contact information."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
      Get
        Return "Constituent"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As System.String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
