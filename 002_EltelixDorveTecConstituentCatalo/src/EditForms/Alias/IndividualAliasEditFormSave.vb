' Workflow activities that load and save an individual alias edit form. The save activity adds
' only catalog metadata; saving the IndividualAliasEditFormData is handled by its EditFormSave
' base. The load activity fetches that form data for a record ID through the web service provider.
' Both report identical name, description and record type strings.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias]
Imports Eltelix.DorveTec.WebAPI

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Alias

  ''' <summary>
  ''' Appears in the toolbox as "IndividualAliasEditForm (Save)" and uses the save designer. It
  ''' declares no arguments or logic of its own beyond the three catalog properties.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualAliasEditForm (Save)")> _
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
  Public NotInheritable Class IndividualAliasEditFormSave
    '
    ' Saves an IndividualAliasEditFormData.
    '

    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of IndividualAliasEditFormData)

    ''' <summary>
    ''' Identical to the name on IndividualAliasEditFormLoad, so both activities describe the same
    ''' catalog form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Alias Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit an individual alias."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Alias"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Appears in the toolbox as "IndividualAliasEditForm (Load)" and uses the load designer.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualAliasEditForm (Load)")> _
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
  Public NotInheritable Class IndividualAliasEditFormLoad
    '
    ' Loads a IndividualAliasEditFormData.
    '

    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of IndividualAliasEditFormData)
    ''' <summary>
    ''' Delegates entirely to IndividualAliasEditForm.LoadData with the given provider and recordId.
    ''' The context is not used here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias].IndividualAliasEditFormData
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.[Alias].IndividualAliasEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings repeat the save activity's values. A change to one class needs the same
    ''' change in the other to keep them in step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Alias Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit an individual alias."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Alias"
      End Get
    End Property
  End Class

End Namespace
