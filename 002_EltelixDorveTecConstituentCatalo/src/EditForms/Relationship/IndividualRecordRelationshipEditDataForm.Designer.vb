Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
  
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordRelationshipEditDataForm (Save)"),  _
   System.ComponentModel.Designer(GetType(EditFormSaveDesigner)),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class IndividualRecordRelationshipEditDataFormSave
    Inherits EditFormSave(Of IndividualRecordRelationshipEditDataFormData)
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Record Relationship Edit Data Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used to edit record relationships."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
   System.ComponentModel.Designer(GetType(EditFormLoadDesigner)),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualRecordRelationshipEditDataForm (Load)")>  _
  Public NotInheritable Class IndividualRecordRelationshipEditDataFormLoad
    Inherits EditFormLoad(Of IndividualRecordRelationshipEditDataFormData)
    
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualRecordRelationshipEditDataFormData
      Dim fd As IndividualRecordRelationshipEditDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordRelationshipEditDataForm.LoadData(provider, recordId)
      Return fd
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Record Relationship Edit Data Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used to edit record relationships."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property
  End Class
  
End Namespace
