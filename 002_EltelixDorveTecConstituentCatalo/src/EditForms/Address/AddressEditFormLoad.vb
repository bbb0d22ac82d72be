' Workflow activity that loads an existing address into AddressEditFormData through the web
' service provider, using the record ID it receives. AddressEditFormAssignValues and
' AddressEditFormSave work on the same form data type, so the loaded data can be changed and then
' saved. The catalog properties identify the form and give it the Address record type.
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
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AddressEditForm (Load)")>
   <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
   <Designer(GetType(EditFormLoadDesigner))>
   Public NotInheritable Class AddressEditFormLoad
      Inherits EditFormLoad(Of AddressEditFormData)

#Region "ExecuteDataFormLoad(Override)"

      ''' <summary>
      ''' The address is chosen by recordId alone. The context parameter is part of the override
      ''' signature but is not read here, and the result of LoadData is returned unchanged.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressEditFormData

         Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm.LoadData(provider, recordId)

      End Function

#End Region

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
      ''' This activity and AddressEditFormSave both report Address as their record type.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Address"
         End Get
      End Property

   End Class

End Namespace
