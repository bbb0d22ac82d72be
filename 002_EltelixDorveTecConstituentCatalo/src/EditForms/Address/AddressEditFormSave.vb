' Workflow activity for saving an address edit form, typed on AddressEditFormData so that it pairs
' with AddressEditFormLoad and AddressEditFormAssignValues. It adds no save logic of its own. It
' only gives the EditFormSave base a catalog name, description and record type, and these match
' the values in the load activity.
Imports System
Imports System.Activities
Imports System.Activities.Expressions
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    ''' <summary>
    ''' This dataform template is used to edit an address.
    ''' </summary>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm (Save)")>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Designer(GetType(EditFormSaveDesigner))>
   Public NotInheritable Class AddressEditFormSave
      Inherits EditFormSave(Of AddressEditFormData)

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Address Edit Form"
         End Get
      End Property


      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template is used to edit an address."
         End Get
      End Property

      ''' <summary>
      ''' Keep this in step with AddressEditFormLoad, which returns the same Address record type.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Address"
         End Get
      End Property

   End Class

End Namespace
