' Provides the save step for the constituent interest add form as a workflow activity. Apart from
' the catalog strings, all behaviour comes from AddFormSave working on
' ConstituentInterestAddFormData.
#Region "Using directives"
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInterest

#End Region

Namespace AddForms.ConstituentInterest
  ''' <summary>
  ''' The "(Save)" suffix on the toolbox name distinguishes this activity from other constituent
  ''' interest form activities.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInterestAddForm (Save)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(AddFormSaveDesigner))>
  Public NotInheritable Class ConstituentInterestAddFormSave
    Inherits AddFormSave(Of ConstituentInterestAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Interest Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a constituent interest."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Interest"
      End Get
    End Property
    ''' <summary>
    ''' Here the context record is a constituent itself, not a constituent interaction as in the
    ''' media link and attribute forms.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class

End Namespace
