' Splits the address attribute edit form into two workflow activities, one that loads the form
' data for a record and one that saves it. The load activity delegates to the web API client's
' LoadData with the provider and record ID. The save activity adds nothing beyond catalog
' metadata, so its behaviour comes entirely from EditFormSave. Both report the same catalog name,
' description and record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute

Namespace EditForms.AddressAttribute

  ''' <summary>
  ''' Save side of the pair; it declares no arguments and overrides only the three CatalogSpec
  ''' strings.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAttributeEditForm (Save)"), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
  Public NotInheritable Class AddressAttributeEditFormSave
    Inherits EditFormSave(Of AddressAttributeEditFormData)

    Public overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Address Attribute Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edits an attribute on an address record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Address Attribute"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Load side of the pair, producing an AddressAttributeEditFormData for a record ID.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AddressAttributeEditForm (Load)"), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class AddressAttributeEditFormLoad
    Inherits EditFormLoad(Of AddressAttributeEditFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As AddressAttributeEditFormData
      ' Passes provider and recordId unchanged; whatever LoadData returns or throws is returned or
      ' propagated as is.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AddressAttribute.AddressAttributeEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Kept identical to the save class's strings so both halves describe the same form; changing
    ''' one without the other would make the pair disagree.
    ''' </summary>
    Public overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Address Attribute Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edits an attribute on an address record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Address Attribute"
      End Get
    End Property
  End Class
End Namespace
