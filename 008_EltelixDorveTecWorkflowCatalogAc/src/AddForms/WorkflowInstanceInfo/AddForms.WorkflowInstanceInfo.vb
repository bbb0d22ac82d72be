' Exposes the configuration test add data form as four workflow activities over
' WorkflowConfigurationTestAddDataFormData, filed under the workflow instance info record type.
' WorkflowConfigurationTestAddDataFormLoad fetches the initial form data.
' WorkflowConfigurationTestAddDataFormAssignValues copies bound arguments onto existing data.
' WorkflowConfigurationTestAddDataForm combines the load and the copy.
' WorkflowConfigurationTestAddDataFormSave overrides only the catalog properties. The form has no
' context record: each load here calls LoadData with the provider alone, and the context record
' type is empty. Both classes with arguments copy SECONDSTOPAUSE, TESTERRORHANDLING and
' TESTMESSAGE under the same copy rule.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInstanceInfo

Namespace AddForms.WorkflowInstanceInfo

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "WorkflowConfigurationTestAddDataForm (Load)")> _
  <Global.System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class WorkflowConfigurationTestAddDataFormLoad
      Inherits AddFormLoad(Of WorkflowConfigurationTestAddDataFormData)


    ''' <summary>
    ''' contextRecordId and context are ignored, so the form data depends only on what LoadData
    ''' returns for this provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, contextRecordId As String) As WorkflowConfigurationTestAddDataFormData
      Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInstanceInfo.WorkflowConfigurationTestAddDataForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Configuration Test Add Data Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Starts an instance of the Configuration Test workflow"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property
  
    ''' <summary>
    ''' Empty, matching the loads in this file, which take no context record ID.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
    
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowConfigurationTestAddDataForm (Save)")>
  <Global.System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
  Public NotInheritable Class WorkflowConfigurationTestAddDataFormSave
    Inherits AddFormSave(Of WorkflowConfigurationTestAddDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Configuration Test Add Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Starts an instance of the Configuration Test workflow"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property

    ''' <summary>
    ''' Holds the same four values as the load activity; these catalog properties are repeated
    ''' across three classes in this file.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
        Return ""
        End Get
    End Property
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowConfigurationTestAddDataForm (Assign Values)")> _
  Public NotInheritable Class WorkflowConfigurationTestAddDataFormAssignValues
      Inherits FormDataAssignValues(Of WorkflowConfigurationTestAddDataFormData)

    ''' <summary>
    ''' Because the type is nullable, an expression that yields Nothing clears fd.SECONDSTOPAUSE
    ''' rather than writing zero, and an unbound argument leaves the field as it was.
    ''' </summary>
    Public Property SECONDSTOPAUSE As InArgument(Of Global.System.Nullable(Of Integer))
    
    Public Property TESTERRORHANDLING As InArgument(Of Global.System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' A binding that yields Nothing writes Nothing into fd.TESTMESSAGE; only leaving the argument
    ''' unbound keeps the existing text.
    ''' </summary>
    Public Property TESTMESSAGE As InArgument(Of String)

    ''' <summary>
    ''' Checks Expression rather than the value, so that "not bound" differs from "bound to
    ''' Nothing". For example, binding only TESTMESSAGE to "hi" sets that one field and leaves
    ''' SECONDSTOPAUSE and TESTERRORHANDLING at whatever fd held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WorkflowConfigurationTestAddDataFormData)
      If SECONDSTOPAUSE.Expression IsNot Nothing Then
        fd.SECONDSTOPAUSE = SECONDSTOPAUSE.Get(context)
      End If
      
      If TESTERRORHANDLING.Expression IsNot Nothing Then
        fd.TESTERRORHANDLING = TESTERRORHANDLING.Get(context)
      End If
      
      If TESTMESSAGE.Expression IsNot Nothing Then
        fd.TESTMESSAGE = TESTMESSAGE.Get(context)
      End If
      
    End Sub
  
  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowConfigurationTestAddDataForm")> _
  <Global.System.ComponentModel.Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class WorkflowConfigurationTestAddDataForm
      Inherits AddForm(Of WorkflowConfigurationTestAddDataFormData)

    Public Property SECONDSTOPAUSE As InArgument(Of Global.System.Nullable(Of Integer))
    
    Public Property TESTERRORHANDLING As InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property TESTMESSAGE As InArgument(Of String)

    ''' <summary>
    ''' Applies the same rule to the same three fields as the Assign Values activity. A field added
    ''' to the form data needs an argument and a guarded copy in both classes.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WorkflowConfigurationTestAddDataFormData)
      If SECONDSTOPAUSE.Expression IsNot Nothing Then
        fd.SECONDSTOPAUSE = SECONDSTOPAUSE.Get(context)
      End If
      
      If TESTERRORHANDLING.Expression IsNot Nothing Then
        fd.TESTERRORHANDLING = TESTERRORHANDLING.Get(context)
      End If
      
      If TESTMESSAGE.Expression IsNot Nothing Then
        fd.TESTMESSAGE = TESTMESSAGE.Get(context)
      End If
      
    End Sub
    
    ''' <summary>
    ''' Makes the same provider-only LoadData call as WorkflowConfigurationTestAddDataFormLoad.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, contextRecordId As String) As WorkflowConfigurationTestAddDataFormData
      Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowInstanceInfo.WorkflowConfigurationTestAddDataForm.LoadData(provider)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Workflow Configuration Test Add Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Starts an instance of the Configuration Test workflow"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property

    ''' <summary>
    ''' Empty, like the other context record types in this file, because no load here uses a context
    ''' record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
        Return ""
        End Get
    End Property
  
  End Class

End Namespace
