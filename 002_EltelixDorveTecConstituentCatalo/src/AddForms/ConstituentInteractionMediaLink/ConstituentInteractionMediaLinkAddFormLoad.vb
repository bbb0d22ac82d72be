' Provides the load step for the constituent interaction media link add form as its own workflow
' activity. It has no input arguments. ExecuteDataFormLoad fetches a fresh
' ConstituentInteractionMediaLinkAddFormData through the web API client for a context record id.
' The result can then be changed by the Assign Values activity and sent by the Save activity.
#Region "Using directives"
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink

#End Region

Namespace AddForms.ConstituentInteractionMediaLink

  ''' <summary>
  ''' This activity is registered with the designer through AddFormLoadDesigner rather than the
  ''' designer used by the combined form.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInteractionMediaLinkAddForm (Load)")> _
  <Designer(GetType(AddFormLoadDesigner)), GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentInteractionMediaLinkAddFormLoad
    Inherits AddFormLoad(Of ConstituentInteractionMediaLinkAddFormData)

    ''' <summary>
    ''' The same client LoadData call as the combined activity is used, so both produce identical
    ''' initial form data for a given provider and contextRecordId.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInteractionMediaLinkAddFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink.ConstituentInteractionMediaLinkAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Interaction Media Link Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a constituent interaction media link."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Interaction Media Link"
      End Get
    End Property
    ''' <summary>
    ''' The context record type tells the catalog that contextRecordId identifies a constituent
    ''' interaction.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent Interaction"
      End Get
    End Property
  End Class

End Namespace
