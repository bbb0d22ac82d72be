' Save activity for the constituent appeal response edit form whose body consists only of the
' three catalog spec properties. They give the same name, description and record type text as the
' load and combined edit form activities, and no load or assignment method is overridden.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAppeal

Namespace EditForms.ConstituentAppeal
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAppealResponseEditForm (Save)")> _
 <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
 <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentAppealResponseEditFormSave
  Inherits EditFormSave(Of ConstituentAppealResponseEditFormData)


  ''' <summary>
  ''' Constant catalog spec text; changing one of these strings here alone would leave it different
  ''' from the matching load and edit form activities.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As System.String
    Get
      Return "Constituent Appeal Response Edit Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As System.String
    Get
      Return "This form is used to add and edit constituent appeal responses."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
    Get
      Return "Constituent Appeal"
    End Get
  End Property

End Class
End Namespace
