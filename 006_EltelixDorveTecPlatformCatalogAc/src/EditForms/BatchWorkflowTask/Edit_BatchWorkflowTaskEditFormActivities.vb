' Exposes the batch workflow task edit form to workflows as save, load, assign, and combined
' activities. The load overrides pass the provider and record ID to the web API client's static
' LoadData and return its result. The two optional arguments, NAME and NEXTBATCHWORKFLOWSTATEID,
' are copied onto the form data only when an expression is bound to them. Each class returns the
' same three spec strings. The description names the batch workflow steps edit form as the
' replacement, and that form's classes report the same record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchWorkflowTask

''' <summary>
''' Overrides only the spec strings and adds no members, so its other behaviour comes from
''' EditFormSave.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowTaskEditForm (Save)")> _
Public NotInheritable Class BatchWorkflowTaskEditFormSave
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Task Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' The replacement notice exists only as description text. The classes in this file
            ' still define their load and assign overrides.
            Return "Edit dataform template for editing a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowTaskEditForm (Load)")> _
Public NotInheritable Class BatchWorkflowTaskEditFormLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)

    ''' <summary>
    ''' The client class is named in full because, inside this namespace, the bare name
    ''' BatchWorkflowTaskEditForm would resolve to the activity class declared below.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Task Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowTaskEditForm (Assign Values)")> _
Public NotInheritable Class BatchWorkflowTaskEditFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)

    Public Property NAME As InArgument(Of String)
    ''' <summary>
    ''' Because this is a nullable Guid, a bound expression that yields Nothing clears the field,
    ''' whereas an unbound argument leaves it untouched.
    ''' </summary>
    Public Property NEXTBATCHWORKFLOWSTATEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Copies each field only when its argument has an expression. Both argument properties must be
    ''' non-Nothing, because Expression is read without a null check.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)
        ' For example, with NAME bound to "Review" and NEXTBATCHWORKFLOWSTATEID unbound, fd.NAME
        ' becomes "Review" and fd.NEXTBATCHWORKFLOWSTATEID keeps its prior value.
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If NEXTBATCHWORKFLOWSTATEID.Expression IsNot Nothing Then fd.NEXTBATCHWORKFLOWSTATEID = NEXTBATCHWORKFLOWSTATEID.Get(context)
    End Sub
End Class

''' <summary>
''' Combined activity with the same two arguments as the assign-only class and the same load as the
''' load-only class.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowTaskEditForm")> _
Public NotInheritable Class BatchWorkflowTaskEditForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)

    Public Property NAME As InArgument(Of String)
    Public Property NEXTBATCHWORKFLOWSTATEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Copies the same two fields under the same Expression checks as the assign-only class. The
    ''' two lists are written out separately, so a change to one has to be repeated in the other.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData)
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If NEXTBATCHWORKFLOWSTATEID.Expression IsNot Nothing Then fd.NEXTBATCHWORKFLOWSTATEID = NEXTBATCHWORKFLOWSTATEID.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditFormData
        ' Same delegation as the load-only class, fully qualified for the same name-clash reason.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowTaskEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Task Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow task. Replaced by Batch Workflow Steps Edit Data Form."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

End Namespace
