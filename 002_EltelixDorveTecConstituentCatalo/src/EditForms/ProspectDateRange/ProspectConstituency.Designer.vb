Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ProspectDateRange

Namespace EditForms.ProspectDateRange
  
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner)),  _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ProspectConstituencyEditForm (Save)")>  _
  Public NotInheritable Class ProspectConstituencyEditFormSave
    Inherits EditFormSave(Of ProspectConstituencyEditFormData)
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Prospect Constituency Edit Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit a prospect constituency of a constituent."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Prospect Date Range"
      End Get
    End Property
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
   System.ComponentModel.Designer(GetType(EditFormLoadDesigner)),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ProspectConstituencyEditForm (Load)")>  _
  Public NotInheritable Class ProspectConstituencyEditFormLoad
    Inherits EditFormLoad(Of ProspectConstituencyEditFormData)
    
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ProspectConstituencyEditFormData
      Dim fd As ProspectConstituencyEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ProspectDateRange.ProspectConstituencyEditForm.LoadData(provider, recordId)
      Return fd
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Prospect Constituency Edit Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit a prospect constituency of a constituent."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Prospect Date Range"
      End Get
    End Property
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ProspectConstituencyEditForm (Assign Values)")>  _
  Public NotInheritable Class ProspectConstituencyEditFormAssignValues
    Inherits FormDataAssignValues(Of ProspectConstituencyEditFormData)
    
    Public Property [DATEFROM] As InArgument(Of System.Nullable(Of Date))
    
    Public Property [DATETO] As InArgument(Of System.Nullable(Of Date))
    
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ProspectConstituencyEditFormData)
      If (Me.DATEFROM.Expression IsNot Nothing) Then
        fd.DATEFROM = Me.DATEFROM.Get(Context)
      End If
      If (Me.DATETO.Expression IsNot Nothing) Then
        fd.DATETO = Me.DATETO.Get(Context)
      End If
    End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
   System.ComponentModel.Designer(GetType(EditFormDesigner)),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ProspectConstituencyEditForm")>  _
  Public NotInheritable Class ProspectConstituencyEditForm
    Inherits EditForm(Of ProspectConstituencyEditFormData)
    
    Public Property [DATEFROM] As InArgument(Of System.Nullable(Of Date))
    
    Public Property [DATETO] As InArgument(Of System.Nullable(Of Date))
    
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ProspectConstituencyEditFormData)
      If (Me.DATEFROM.Expression IsNot Nothing) Then
        fd.DATEFROM = Me.DATEFROM.Get(Context)
      End If
      If (Me.DATETO.Expression IsNot Nothing) Then
        fd.DATETO = Me.DATETO.Get(Context)
      End If
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ProspectConstituencyEditFormData
      Dim fd As ProspectConstituencyEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ProspectDateRange.ProspectConstituencyEditForm.LoadData(provider, recordId)
      Return fd
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Prospect Constituency Edit Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit a prospect constituency of a constituent."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Prospect Date Range"
      End Get
    End Property
  End Class
  
End Namespace
