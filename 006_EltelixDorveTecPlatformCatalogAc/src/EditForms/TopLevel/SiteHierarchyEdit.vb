' Provides four workflow activities for the site hierarchy edit form: a combined edit activity, an
' assign-values step, a save step and a load-only step, all typed to SiteHierarchyEditData. The
' edit and load activities both fetch data through the web API client's
' SiteHierarchyEdit.LoadData, which takes only the provider, so any record id given to them is not
' used. The save activity overrides only the catalog text and leaves saving to its EditFormSave
' base. The edit, save and load classes each return identical catalog name, description and record
' type strings, so editing one of these strings in only one class makes the catalog entries
' differ.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel

  #Region " SiteHierarchyEdit activities "
  ''' <summary>
  ''' The edit activity uses the save-and-new toolbox icon and is drawn by EditFormDesigner.
  ''' </summary>
  <Designer(GetType(EditFormDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteHierarchyEdit")>
  Public NotInheritable Class SiteHierarchyEdit
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Site Hierarchy Edit"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form is used to edit the site hierarchy"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return ""
      End Get
    End Property

    ''' <summary>
    ''' No body, so this activity puts no values into fd itself.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)
    End Sub

    ''' <summary>
    ''' The full namespace makes this call reach the web API client's SiteHierarchyEdit class, not
    ''' this activity class of the same short name; context and recordId are not used.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData
      Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEdit.LoadData(provider)
    End Function

  End Class

  ''' <summary>
  ''' The assign-values step is the only class in this file without a Designer attribute.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SiteHierarchyEdit (Assign Values)")>
  Public NotInheritable Class SiteHierarchyEditAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)

    ''' <summary>
    ''' Empty override, leaving fd as it arrived.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)
    End Sub

  End Class
  #End Region

  #Region " SiteHierarchyEdit save "
  ''' <summary>
  ''' The save activity is drawn by EditFormSaveDesigner; apart from the three catalog properties it
  ''' overrides nothing, so the save behaviour is wholly that of EditFormSave for
  ''' SiteHierarchyEditData.
  ''' </summary>
  <Designer(GetType(EditFormSaveDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteHierarchyEdit (Save)")>
  Public NotInheritable Class SiteHierarchyEditSave
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Site Hierarchy Edit"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form is used to edit the site hierarchy"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class
  #End Region

  #Region " SiteHierarchyEdit load "
  ''' <summary>
  ''' The load-only activity has its own designer, EditFormLoadDesigner, and its own toolbox icon,
  ''' but inherits from EditFormLoad rather than EditForm.
  ''' </summary>
  <Designer(GetType(EditFormLoadDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SiteHierarchyEdit (Load)")>
  Public NotInheritable Class SiteHierarchyEditLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)

    ''' <summary>
    ''' Makes the same client call as the edit activity above, so both activities go through one
    ''' load method; recordId is ignored here too.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData
      Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEdit.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Site Hierarchy Edit"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This data form is used to edit the site hierarchy"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class
  #End Region

End Namespace
