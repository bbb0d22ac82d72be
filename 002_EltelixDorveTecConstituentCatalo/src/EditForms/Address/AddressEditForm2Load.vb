' Defines the load half of a split edit form for addresses. It fetches AddressEditForm2Data
' through the web API client and reports catalog strings. It declares no input arguments and does
' not override AssignValuesToFormData, so the loaded values are not changed here.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities.Statements
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AddressEditForm2 (Load)") > _
<Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class AddressEditForm2Load
    Inherits EditFormLoad(Of AddressEditForm2Data)

    ''' <summary>
    ''' Hands provider and recordId straight to AddressEditForm2.LoadData and returns the data
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressEditForm2Data
        Dim fd As AddressEditForm2Data
        fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm2.LoadData(provider, recordId)
        Return fd
    End Function

    ''' <summary>
    ''' These strings match AddressEditForm2Save, so both activities describe the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Address Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit an address."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
