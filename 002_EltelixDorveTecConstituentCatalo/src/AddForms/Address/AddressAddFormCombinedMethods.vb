' Splits the second address add form into separate workflow activities. AddressAddForm2Load
' fetches the form's starting data for a context record through the web API client.
' AddressAddForm2Save is the save step for that same AddressAddForm2Data type and adds nothing
' beyond the form's identifying metadata. The two classes return identical catalog spec strings,
' so both describe one form; changing one without the other would leave them describing different
' forms.
Option Strict On

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Address

''' <summary>
''' Carries no arguments or overrides other than catalog metadata, so all of its saving behaviour
''' comes from AddFormSave.
''' </summary>
<Designer(GetType(AddFormSaveDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressAddForm2 (Save)")>
Public NotInheritable Class AddressAddForm2Save
Inherits AddFormSave(Of AddressAddForm2Data)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Add Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

<Designer(GetType(AddFormLoadDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AddressAddForm2 (Load)")>
Public NotInheritable Class AddressAddForm2Load
Inherits AddFormLoad(Of AddressAddForm2Data)

    Protected Overrides Function ExecuteDataFormLoad(
            ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As AddressAddForm2Data
        ' Global anchors the lookup at the root namespace, so the qualified path is not resolved
        ' relative to the enclosing AddForms.Address namespace.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Address.AddressAddForm2.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The string name of this dataform template.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Add Form 2"
        End Get
    End Property

    ''' <summary>
    ''' The string description for this dataform template.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an address."
        End Get
    End Property

    ''' <summary>
    ''' Names the kind of record this form adds, an Address, as opposed to the Constituent it is
    ''' added under.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

    ''' <summary>
    ''' The context record type for this dataform template.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
