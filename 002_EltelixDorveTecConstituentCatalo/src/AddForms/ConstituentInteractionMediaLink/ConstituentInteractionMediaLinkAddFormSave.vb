' Provides the save step for the constituent interaction media link add form as a workflow
' activity. It overrides only the four catalog description properties, so the save behaviour
' itself comes entirely from the AddFormSave base class.
#Region "Using directives"
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionMediaLink

#End Region

Namespace AddForms.ConstituentInteractionMediaLink
  ''' <summary>
  ''' The "(Save)" toolbox label and AddFormSaveDesigner separate this activity from the load and
  ''' assign activities for the same form.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionMediaLinkAddForm (Save)")> _
  <Designer(GetType(AddFormSaveDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentInteractionMediaLinkAddFormSave
    Inherits AddFormSave(Of ConstituentInteractionMediaLinkAddFormData)

    ''' <summary>
    ''' The catalog text is identical to the Load and combined activities, so all of them describe
    ''' the same form.
    ''' </summary>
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
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent Interaction"
      End Get
    End Property
  End Class

End Namespace
