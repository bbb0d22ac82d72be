' Provides the save and load steps of the constituent spouse add form as two workflow activities
' over ConstituentSpouseAddFormData. The Load activity fetches that data object through the web
' API client for a context record. The Save activity adds only catalog metadata to AddFormSave,
' which supplies its behaviour. Both report identical spec strings, with record type Relationship
' and context record type Constituent. No activity here assigns input values to the data object.
Imports System
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

    ''' <summary>
    ''' Overrides nothing but the four catalog strings, and AddFormSaveDesigner is its designer.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentSpouseAddForm (Save)")> _
    <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentSpouseAddFormSave
    Inherits AddFormSave(Of ConstituentSpouseAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Spouse Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to add a spouse relationship record to a given constituent record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
    End Class

    ''' <summary>
    ''' Load step with AddFormLoadDesigner. It declares no input arguments, so the data object comes
    ''' back exactly as the client returns it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentSpouseAddForm (Load)")> _
    <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentSpouseAddFormLoad
    Inherits AddFormLoad(Of ConstituentSpouseAddFormData)

    ''' <summary>
    ''' Delegates to the client's ConstituentSpouseAddForm.LoadData with the caller's provider and
    ''' context record id. The Global qualification makes the name resolve to the client type
    ''' whatever this namespace declares.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSpouseAddFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ConstituentSpouseAddForm.LoadData(provider, contextRecordId)
      End Function

    ''' <summary>
    ''' This string and the three properties below match the Save activity's catalog strings.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Spouse Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to add a spouse relationship record to a given constituent record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
    End Class
End Namespace
