' Defines workflow activities that let a workflow load, fill in and save the batch workflow edit
' forms through the web API client. The edit-form activities do two jobs. ExecuteDataFormLoad
' fetches form data for a record id by handing off to the client class of the same name.
' AssignValuesToFormData copies the bound InArgument values onto a form data object. The
' AssignValues activities repeat only the copying step, the Load activity only the fetch, and the
' Save activity adds nothing beyond its catalog strings. The form 3 Save, Load and edit activities
' all report identical catalog strings.
#Region "Using directives"

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflow

  ''' <summary>
  ''' Exposes the five editable fields of form 2 as optional workflow arguments. A field whose
  ''' argument is left unbound in the designer keeps the value the form data object already held.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm2")> _
  <System.ComponentModel.Designer(GetType(EditFormDesigner))>
  Public NotInheritable Class BatchWorkflowEditForm2
    Inherits EditForm(Of BatchWorkflowEditForm2Data)

    #Region "Properties"

    ''' <summary>
    ''' These are reference or Nullable types, so a bound expression can write Nothing into the form
    ''' data. That is different from leaving the argument unbound, which writes nothing at all.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property BATCHNUMBERINGSCHEMEID As InArgument(Of Global.System.Guid?)
    Public Property EXCEPTIONBATCHNUMBERCODE As InArgument(Of Byte?)
    Public Property INCLUDEEXCEPTIONPREFIX As InArgument(Of Boolean?)
    Public Property EXCEPTIONPREFIX As InArgument(Of String)

    #End Region 'Properties

    #Region "Methods"

    ''' <summary>
    ''' The test is on Expression, not on the evaluated value. An unbound argument is skipped, and
    ''' fd keeps that field as it was passed in. A bound argument always overwrites its field, even
    ''' when it evaluates to Nothing. Example: if only NAME and EXCEPTIONPREFIX are bound, those two
    ''' fields change, while BATCHNUMBERINGSCHEMEID, EXCEPTIONBATCHNUMBERCODE and
    ''' INCLUDEEXCEPTIONPREFIX stay as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm2Data)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If

      If BATCHNUMBERINGSCHEMEID.Expression IsNot Nothing Then
        fd.BATCHNUMBERINGSCHEMEID = BATCHNUMBERINGSCHEMEID.Get(context)
      End If

      If EXCEPTIONBATCHNUMBERCODE.Expression IsNot Nothing Then
        fd.EXCEPTIONBATCHNUMBERCODE = EXCEPTIONBATCHNUMBERCODE.Get(context)
      End If

      ' A bound INCLUDEEXCEPTIONPREFIX that evaluates to Nothing stores Nothing in fd, not False.
      If INCLUDEEXCEPTIONPREFIX.Expression IsNot Nothing Then
        fd.INCLUDEEXCEPTIONPREFIX = INCLUDEEXCEPTIONPREFIX.Get(context)
      End If

      If EXCEPTIONPREFIX.Expression IsNot Nothing Then
        fd.EXCEPTIONPREFIX = EXCEPTIONPREFIX.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Inside this class the bare name BatchWorkflowEditForm2 would resolve to this activity type.
    ''' The Global-qualified path is what reaches the web API client's LoadData, and its result is
    ''' returned unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditForm2Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm2.LoadData(provider, recordId)
    End Function

#End Region 'Methods

#Region "Catalog Overrides"

    ''' <summary>
    ''' The catalog properties return fixed constants and do not depend on the loaded record or on
    ''' any argument.
    ''' </summary>
    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow Edit Form 2"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing a batch workflow item."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

  ''' <summary>
  ''' Carries the same five arguments and the same copy rule as BatchWorkflowEditForm2, but has no
  ''' load step and no catalog overrides. It only changes the form data object handed to
  ''' AssignValuesToFormData.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowEditForm2 (Assign Values)")> _
  Public NotInheritable Class BatchWorkflowEditForm2AssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowEditForm2Data)

    #Region "Properties"

    Public Property NAME As InArgument(Of String)
    Public Property BATCHNUMBERINGSCHEMEID As InArgument(Of Global.System.Guid?)
    Public Property EXCEPTIONBATCHNUMBERCODE As InArgument(Of Byte?)
    Public Property INCLUDEEXCEPTIONPREFIX As InArgument(Of Boolean?)
    Public Property EXCEPTIONPREFIX As InArgument(Of String)

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' This method mirrors BatchWorkflowEditForm2.AssignValuesToFormData field for field. Adding a
    ''' field to one but not the other makes the two activities write different sets of fields.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm2Data)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If BATCHNUMBERINGSCHEMEID.Expression IsNot Nothing Then
        fd.BATCHNUMBERINGSCHEMEID = BATCHNUMBERINGSCHEMEID.Get(context)
      End If
      If EXCEPTIONBATCHNUMBERCODE.Expression IsNot Nothing Then
        fd.EXCEPTIONBATCHNUMBERCODE = EXCEPTIONBATCHNUMBERCODE.Get(context)
      End If
      If INCLUDEEXCEPTIONPREFIX.Expression IsNot Nothing Then
        fd.INCLUDEEXCEPTIONPREFIX = INCLUDEEXCEPTIONPREFIX.Get(context)
      End If
      If EXCEPTIONPREFIX.Expression IsNot Nothing Then
        fd.EXCEPTIONPREFIX = EXCEPTIONPREFIX.Get(context)
      End If
    End Sub

#End Region 'Methods

  End Class

  ''' <summary>
  ''' Declares no arguments or methods of its own, so all save behaviour comes from EditFormSave.
  ''' Its catalog strings match those of the form 3 Load and edit activities.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm3 (Save)")> _
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
  Public NotInheritable Class BatchWorkflowEditForm3Save
    Inherits EditFormSave(Of BatchWorkflowEditForm3Data)

    #Region "Catalog Overrides"

    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow Edit Form 3"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing an existing batch workflow."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

  ''' <summary>
  ''' Only fetches form 3 data for a record id and assigns no argument values.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowEditForm3 (Load)")> _
  <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
  Public NotInheritable Class BatchWorkflowEditForm3Load
    Inherits EditFormLoad(Of BatchWorkflowEditForm3Data)

#Region "Methods"

    ''' <summary>
    ''' Within this namespace the bare name BatchWorkflowEditForm3 would resolve to the activity
    ''' class of that name. Global qualification is what selects the web API client class instead.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditForm3Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm3.LoadData(provider, recordId)
    End Function

#End Region 'Methods

#Region "Catalog Overrides"

    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow Edit Form 3"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing an existing batch workflow."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

  ''' <summary>
  ''' Form 3 exposes only NAME, so this activity and BatchWorkflowEditForm3 can change no other
  ''' field of the form data.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowEditForm3 (Assign Values)")> _
  Public NotInheritable Class BatchWorkflowEditForm3AssignValues
    Inherits FormDataAssignValues(Of BatchWorkflowEditForm3Data)

#Region "Properties"

    Public Property NAME As InArgument(Of String)

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' An unbound NAME leaves fd.NAME as it was passed in. A bound NAME that evaluates to Nothing
    ''' clears it.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm3Data)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
    End Sub

#End Region 'Methods

  End Class

  ''' <summary>
  ''' Combines the form 3 load with the single NAME assignment, and uses the same catalog strings as
  ''' the separate Load and Save activities.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowEditForm3")> _
  <System.ComponentModel.Designer(GetType(EditFormDesigner))>
  Public NotInheritable Class BatchWorkflowEditForm3
    Inherits EditForm(Of BatchWorkflowEditForm3Data)

    #Region "Properties"

    Public Property NAME As InArgument(Of String)

#End Region 'Properties

#Region "Methods"

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm3Data)
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Global qualification is needed here because BatchWorkflowEditForm3 is also this class's own
    ''' name. Nothing here catches errors, so any exception from LoadData reaches the caller.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowEditForm3Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflow.BatchWorkflowEditForm3.LoadData(provider, recordId)
    End Function

#End Region 'Methods

#Region "Catalog Overrides"

    Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Workflow Edit Form 3"
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit dataform template for editing an existing batch workflow."
      End Get
    End Property

    Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch Workflow"
      End Get
    End Property

#End Region 'Catalog Overrides

  End Class

End Namespace
