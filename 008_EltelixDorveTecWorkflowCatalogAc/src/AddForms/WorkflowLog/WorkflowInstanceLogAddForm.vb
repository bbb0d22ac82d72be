Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowLog


Namespace AddForms.WorkflowLog
  
  ''' <summary>
  ''' Defines workflow activities for two add forms that create Workflow Log records: one tied to a
  ''' workflow instance and one for service messages with no instance. Each form comes as four
  ''' sealed activities over the same form data type. A Save class only supplies catalog values. A
  ''' Load class fetches the starting form data through LoadData and the web service provider. An
  ''' Assign Values class copies bound workflow arguments into that data, and a combined class
  ''' overrides both the load and the assign step. The two forms differ in whether the context
  ''' record id reaches LoadData and in their context record type.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceLogAddForm (Save)")> _
  <Designer(GetType(AddFormSaveDesigner))> _
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class WorkflowInstanceLogAddFormSave
    Inherits AddFormSave(Of WorkflowInstanceLogAddFormData)
    
    ''' <summary>
    ''' The service message form uses its own catalog name. The name and the context record type are
    ''' what tell the two forms apart, since the other values overlap.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Instance Log Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record for a specific workflow instance"
      End Get
    End Property
    
    ''' <summary>
    ''' Both forms in this file report Workflow Log as the record type, so the record type alone
    ''' does not tell an instance entry from a service message.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        ' The Save, Load, Assign Values and combined classes for this form all return these same
        ' four catalog values. Change them together so they keep describing one form.
        Return "Workflow Instance Info"
      End Get
    End Property
    
  End Class
  
  ''' <summary>
  ''' Load activity for the instance form: it turns a web service provider and a context record id
  ''' into starting form data. It adds no logic beyond that one call.
  ''' </summary>
  <Designer(GetType(AddFormLoadDesigner))> _
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "WorkflowInstanceLogAddForm (Load)")> _
  Public NotInheritable Class WorkflowInstanceLogAddFormLoad
    Inherits AddFormLoad(Of WorkflowInstanceLogAddFormData)
    
    ''' <summary>
    ''' The activity context is not read here; only provider and contextRecordId feed the load.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WorkflowInstanceLogAddFormData
      
      ' The context record id is the workflow instance the new log entry belongs to. It is passed
      ' on unchanged, so the defaults are loaded for that instance.
      Dim data as WorkflowInstanceLogAddFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowLog.WorkflowInstanceLogAddForm.LoadData(provider, contextRecordId)
      ' Whatever LoadData returns, Nothing included, is returned as is; no check or default is
      ' applied at this level.
      Return data
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Instance Log Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record for a specific workflow instance"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property
    
  End Class
  
  ''' <summary>
  ''' Assign Values activity for the instance form: it holds one argument per editable field and
  ''' writes only the bound ones into the form data it is given.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowInstanceLogAddForm (Assign Values)")> _
  Public NotInheritable Class WorkflowInstanceLogAddFormAssignValues
    Inherits FormDataAssignValues(Of WorkflowInstanceLogAddFormData)
    
    ''' <summary>
    ''' LOGTYPECODE and SOURCECODE are typed to the enums of the form data, so only codes defined
    ''' there can be assigned.
    ''' </summary>
    Public Property LOGTYPECODE() As InArgument(Of WorkflowInstanceLogAddFormData.LOGTYPECODEVALUES)
    
    ''' <summary>
    ''' LOGMESSAGE is a plain string, so any text, an empty string included, is copied when the
    ''' argument is bound.
    ''' </summary>
    Public Property LOGMESSAGE() As InArgument(Of String)
    
    Public Property SOURCECODE() As InArgument(Of WorkflowInstanceLogAddFormData.SOURCECODEVALUES)
    
    ''' <summary>
    ''' Only arguments with a bound expression are copied, so an unbound argument keeps the value
    ''' already in the loaded form data. A bound expression that yields Nothing still overwrites the
    ''' field, because the test is on the expression and not on its result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceLogAddFormData)
      
      ' Not binds looser than Is in Visual Basic, so this reads as Not (Expression Is Nothing) and
      ' the block runs only when an expression is bound. The argument property itself must be set,
      ' because Expression is read from it without a check.
      If (Not (LOGTYPECODE.Expression) Is Nothing) Then
        ' Get evaluates the bound expression in the current activity context, and the result
        ' replaces the log type code fd held before.
        fd.LOGTYPECODE = LOGTYPECODE.Get(context)
      End If
      
      If (Not (LOGMESSAGE.Expression) Is Nothing) Then
        ' Example: with LOGMESSAGE bound to an expression yielding "Retry failed" and LOGTYPECODE
        ' left unbound, fd ends with the message "Retry failed" and the same log type code it had
        ' before this call.
        fd.LOGMESSAGE = LOGMESSAGE.Get(context)
      End If
      
      ' The three checks are independent, so any mix of bound and unbound arguments is allowed.
      ' With none bound, fd is left unchanged.
      If (Not (SOURCECODE.Expression) Is Nothing) Then
        fd.SOURCECODE = SOURCECODE.Get(context)
      End If
      
    End Sub
    
  End Class
  
  ''' <summary>
  ''' Combined activity for the instance form: it carries the same arguments as the Assign Values
  ''' class and the same load as the Load class, so one activity covers both steps. Keep its
  ''' arguments and load call in step with those two classes when a field is added or changed.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceLogAddForm")> _
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class WorkflowInstanceLogAddForm
    Inherits AddForm(Of WorkflowInstanceLogAddFormData)
    
    Public Property LOGTYPECODE() As InArgument(Of WorkflowInstanceLogAddFormData.LOGTYPECODEVALUES)
    
    Public Property LOGMESSAGE() As InArgument(Of String)
    
    Public Property SOURCECODE() As InArgument(Of WorkflowInstanceLogAddFormData.SOURCECODEVALUES)
    
    ''' <summary>
    ''' Same rule as in the Assign Values class: only arguments with an expression overwrite fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceLogAddFormData)
      
      If (Not (LOGTYPECODE.Expression) Is Nothing) Then
        fd.LOGTYPECODE = LOGTYPECODE.Get(context)
      End If
      
      If (Not (LOGMESSAGE.Expression) Is Nothing) Then
        fd.LOGMESSAGE = LOGMESSAGE.Get(context)
      End If
      
      If (Not (SOURCECODE.Expression) Is Nothing) Then
        fd.SOURCECODE = SOURCECODE.Get(context)
      End If
      
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WorkflowInstanceLogAddFormData
      
      ' Same load as the Load class: the defaults come from the workflow instance named by
      ' contextRecordId.
      Dim data as WorkflowInstanceLogAddFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowLog.WorkflowInstanceLogAddForm.LoadData(provider, contextRecordId)
      Return data
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Instance Log Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record for a specific workflow instance"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Workflow Instance Info"
      End Get
    End Property
    
  End Class
  
  ''' <summary>
  ''' Save activity for the service message form; like the instance Save class it only reports
  ''' catalog values, here with an empty context record type.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowLogServiceMessageAddForm (Save)")> _
  <Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class WorkflowLogServiceMessageAddFormSave
    Inherits AddFormSave(Of WorkflowLogServiceMessageAddFormData)
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Log Service Message Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record that is not related to a specific workflow instance id."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        ' An empty context record type is what sets service messages apart from instance log
        ' entries, which use "Workflow Instance Info".
        Return ""
      End Get
    End Property
    
  End Class
  
  ''' <summary>
  ''' Load activity for the service message form; it receives a contextRecordId through the same
  ''' override signature as the instance form but does not use it.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <Designer(GetType(AddFormLoadDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "WorkflowLogServiceMessageAddForm (Load)")> _
  Public NotInheritable Class WorkflowLogServiceMessageAddFormLoad
    Inherits AddFormLoad(Of WorkflowLogServiceMessageAddFormData)
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WorkflowLogServiceMessageAddFormData
      
      ' contextRecordId is not passed on. This form has no context record, so the defaults it
      ' loads never depend on a workflow instance.
      Dim data as WorkflowLogServiceMessageAddFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowLog.WorkflowLogServiceMessageAddForm.LoadData(provider)
      ' The loaded data is returned as is, with no check for Nothing.
      Return data
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Log Service Message Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record that is not related to a specific workflow instance id."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
    
  End Class
  
  ''' <summary>
  ''' Assign Values activity for the service message form. Its enum arguments use this form data's
  ''' own LOGTYPECODEVALUES and SOURCECODEVALUES types, not the instance form's, so a value bound
  ''' for one form does not fit the other without conversion.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "WorkflowLogServiceMessageAddForm (Assign Values)")> _
  Public NotInheritable Class WorkflowLogServiceMessageAddFormAssignValues
    Inherits FormDataAssignValues(Of WorkflowLogServiceMessageAddFormData)
    
    Public Property LOGTYPECODE() As InArgument(Of WorkflowLogServiceMessageAddFormData.LOGTYPECODEVALUES)
    
    Public Property LOGMESSAGE() As InArgument(Of String)
    
    Public Property SOURCECODE() As InArgument(Of WorkflowLogServiceMessageAddFormData.SOURCECODEVALUES)
    
    ''' <summary>
    ''' Same rule as the instance form: an argument without an expression leaves the loaded value in
    ''' fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowLogServiceMessageAddFormData)
      
      ' Same parse as the instance form: the field is written only when an expression is bound,
      ' whatever value that expression later yields.
      If (Not (LOGTYPECODE.Expression) Is Nothing) Then
        fd.LOGTYPECODE = LOGTYPECODE.Get(context)
      End If
      
      If (Not (LOGMESSAGE.Expression) Is Nothing) Then
        fd.LOGMESSAGE = LOGMESSAGE.Get(context)
      End If
      
      If (Not (SOURCECODE.Expression) Is Nothing) Then
        fd.SOURCECODE = SOURCECODE.Get(context)
      End If
      
    End Sub
    
  End Class
  
  ''' <summary>
  ''' Combined activity for the service message form, pairing the three arguments with a load that
  ''' takes only the provider.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <Designer(GetType(AddFormDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowLogServiceMessageAddForm")> _
  Public NotInheritable Class WorkflowLogServiceMessageAddForm
    Inherits AddForm(Of WorkflowLogServiceMessageAddFormData)
    
    Public Property LOGTYPECODE() As InArgument(Of WorkflowLogServiceMessageAddFormData.LOGTYPECODEVALUES)
    
    Public Property LOGMESSAGE() As InArgument(Of String)
    
    Public Property SOURCECODE() As InArgument(Of WorkflowLogServiceMessageAddFormData.SOURCECODEVALUES)
    
    ''' <summary>
    ''' Only arguments with an expression overwrite fd. A bound Nothing still replaces the loaded
    ''' value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowLogServiceMessageAddFormData)
      
      If (Not (LOGTYPECODE.Expression) Is Nothing) Then
        fd.LOGTYPECODE = LOGTYPECODE.Get(context)
      End If
      
      If (Not (LOGMESSAGE.Expression) Is Nothing) Then
        fd.LOGMESSAGE = LOGMESSAGE.Get(context)
      End If
      
      ' As in the instance form, a bound SOURCECODE expression replaces the loaded source code
      ' even when the loaded value was already set.
      If (Not (SOURCECODE.Expression) Is Nothing) Then
        fd.SOURCECODE = SOURCECODE.Get(context)
      End If
      
    End Sub
    
    ''' <summary>
    ''' Both context and contextRecordId go unused; the provider is the only input to the load.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WorkflowLogServiceMessageAddFormData
      
      ' No context record id is passed on, matching the empty context record type below.
      Dim data as WorkflowLogServiceMessageAddFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.WorkflowLog.WorkflowLogServiceMessageAddForm.LoadData(provider)
      Return data
        
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Log Service Message Add Form"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for adding a new Workflow Log record that is not related to a specific workflow instance id."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Log"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
    
  End Class
  
End Namespace
