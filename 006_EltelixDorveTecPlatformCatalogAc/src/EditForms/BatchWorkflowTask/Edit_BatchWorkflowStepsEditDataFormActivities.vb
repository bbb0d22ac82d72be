' Exposes the batch workflow steps edit form to workflows as four activities: save, load, assign,
' and one that combines load and assign. None of them declares an input argument, so both assign
' overrides are empty and the data a load returns passes through them unchanged. Loading passes
' the provider and record ID to the web API client's static LoadData and returns its result as is.
' Each class returns the same three spec strings, including the record type "Batch Workflow Task",
' which the task edit form's classes also report.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchWorkflowTask

''' <summary>
''' Overrides only the three spec strings and adds no members, so all its other behaviour comes from
''' EditFormSave.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStepsEditDataForm (Save)")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStepsEditDataFormSave
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Steps Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow steps."
        End Get
    End Property
    ''' <summary>
    ''' This is the same record type string that the batch workflow task edit form returns.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowStepsEditDataForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class BatchWorkflowStepsEditDataFormLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)

    ''' <summary>
    ''' Fully qualified because, inside this namespace, the bare name BatchWorkflowStepsEditDataForm
    ''' would bind to the activity class declared below, which has no LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Steps Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow steps."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

''' <summary>
''' Declares no argument properties, so a workflow has nothing to bind on this activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowStepsEditDataForm (Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStepsEditDataFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)

    ''' <summary>
    ''' The body is empty, so fd leaves exactly as it arrived. To add a field, declare an InArgument
    ''' property and copy it here behind an Expression check, as the status form does.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)
    End Sub
End Class

''' <summary>
''' Combined activity with no arguments: its load fetches by record ID and its assign changes
''' nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStepsEditDataForm")> _
Public NotInheritable Class BatchWorkflowStepsEditDataForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)


    ''' <summary>
    ''' Empty for the same reason as the assign-only class, since there are no arguments to copy.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataFormData
        ' Same delegation and the same full qualification as the load-only class.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowTask.BatchWorkflowStepsEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Steps Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow steps."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow Task")
        End Get
    End Property
End Class

End Namespace
