' Workflow activity that loads the current data of a constituent note edit form for a record id,
' built on EditFormLoad over ConstituentNoteEditFormData. ExecuteDataFormLoad hands the provider
' and record id to the web API client's LoadData. The catalog spec properties return fixed strings
' that match those of the note save activity word for word.
Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote
   
   <GeneratedCode("BBMetalWeb", "2010.4.02.0"), 
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentNoteEditForm (Load)"), 
    Designer(GetType(EditFormLoadDesigner))>
   Public NotInheritable Class ConstituentNoteEditFormLoad
      Inherits EditFormLoad(Of ConstituentNoteEditFormData)
    
      ''' <summary>
      ''' Delegates the fetch to the web API client's ConstituentNoteEditForm.LoadData and returns
      ''' its result with no further processing.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentNoteEditFormData
         Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote.ConstituentNoteEditForm.LoadData(provider, recordId)
      End Function
      
      Public Overrides ReadOnly Property CatalogSpecName As String
         Get
            Return "Constituent Note Edit Form"
         End Get
      End Property
      
      Public Overrides ReadOnly Property CatalogSpecDescription As String
         Get
            Return "This form is for editing a given constituent's note."
         End Get
      End Property
      
      Public Overrides ReadOnly Property CatalogSpecRecordType As String
         Get
            Return "Constituent Note"
         End Get
      End Property
   End Class
End Namespace
