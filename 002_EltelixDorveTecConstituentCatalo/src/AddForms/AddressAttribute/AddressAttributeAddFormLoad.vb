' Workflow activity that only loads add-form data for a new address attribute. It takes the owning
' Address record's ID as its context and returns the result of the web API client's LoadData. It
' declares no input arguments, so it sets no field values. AddressAttributeAddFormSave works on
' the same AddressAttributeAddFormData type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AddressAttribute
Namespace AddForms.AddressAttribute

'''<summary>
''' Adds an attribute to an address record.
'''</summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AddressAttributeAddForm (Load)"),
Designer(GetType(AddFormLoadDesigner)),
CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
Public NotInheritable Class AddressAttributeAddFormLoad
    Inherits AddFormLoad(Of AddressAttributeAddFormData)

    ''' <summary>
    ''' Passes provider and contextRecordId straight to AddressAttributeAddForm.LoadData and returns
    ''' its data without change. The contextRecordId names an Address, as
    ''' CatalogSpecContextRecordType states.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As AddressAttributeAddFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AddressAttribute.AddressAttributeAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Address Attribute Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds an attribute to an address record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address Attribute"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class

End Namespace
