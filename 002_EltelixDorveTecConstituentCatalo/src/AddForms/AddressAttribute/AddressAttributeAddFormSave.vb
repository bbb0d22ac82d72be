' Workflow activity for the save half of the address attribute add form, paired with
' AddressAttributeAddFormLoad through the shared AddressAttributeAddFormData type. It overrides
' only the four catalog spec properties; all other behaviour comes from AddFormSave.
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AddressAttribute
Namespace AddForms.AddressAttribute

'''<summary>
''' Adds an attribute to an address record.
'''</summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAttributeAddForm (Save)"),
 Designer(GetType(AddFormSaveDesigner)),
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class AddressAttributeAddFormSave
    Inherits AddFormSave(Of AddressAttributeAddFormData)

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

    ''' <summary>
    ''' Record and context types match the load activity's values exactly, Address Attribute and
    ''' Address, so both halves describe the same form.
    ''' </summary>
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
