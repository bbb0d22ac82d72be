' Exposes the batch workflow status edit form to workflows as three activities: one loads a
' record's form data through the web API client, one copies bound workflow arguments onto that
' data, and one does both. Loading passes the provider and record ID to the client's static
' LoadData and returns its result as is. Assigning writes a field only when its argument has an
' expression bound, so unbound fields keep the values the load produced. Each class returns the
' same three spec strings, so both describe one catalog spec.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchWorkflowState

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchWorkflowStatusEditForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class BatchWorkflowStatusEditFormLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData)

    ''' <summary>
    ''' The client type is written out in full because, inside this namespace, the bare name
    ''' BatchWorkflowStatusEditForm would resolve to the activity class declared below, which has no
    ''' LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings are identical to those in BatchWorkflowStatusEditForm below, because
    ''' both classes front the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Status Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow status."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow State")
        End Get
    End Property
End Class

''' <summary>
''' Assign-only activity: it takes no provider or record ID and only changes the fd it is given.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchWorkflowStatusEditForm (Assign Values)")> _
Public NotInheritable Class BatchWorkflowStatusEditFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData)

    ''' <summary>
    ''' Every field is optional. OVERDUEIN is a nullable Byte, so a bound value must fall between 0
    ''' and 255.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property ISINITIALSTATE As InArgument(Of Boolean?)
    Public Property ALLOWEDIT As InArgument(Of Boolean?)
    Public Property ALLOWCOMMIT As InArgument(Of Boolean?)
    Public Property ENFORCETOTALMATCHING As InArgument(Of Boolean?)
    Public Property OVERDUEIN As InArgument(Of Byte?)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData)
        ' Checking Expression instead of the value means a bound argument that evaluates to
        ' Nothing clears the field, while an unbound argument leaves it alone. For example, with
        ' only ALLOWEDIT bound to False, fd.ALLOWEDIT becomes False and the other five fields keep
        ' their loaded values. Each argument property must hold an InArgument object, because
        ' Expression is read without a null check.
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If ISINITIALSTATE.Expression IsNot Nothing Then fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
        If ALLOWEDIT.Expression IsNot Nothing Then fd.ALLOWEDIT = ALLOWEDIT.Get(context)
        If ALLOWCOMMIT.Expression IsNot Nothing Then fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
        If ENFORCETOTALMATCHING.Expression IsNot Nothing Then fd.ENFORCETOTALMATCHING = ENFORCETOTALMATCHING.Get(context)
        If OVERDUEIN.Expression IsNot Nothing Then fd.OVERDUEIN = OVERDUEIN.Get(context)
    End Sub
End Class

''' <summary>
''' Combined activity with the six arguments of the assign-only class and the load of the load-only
''' class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchWorkflowStatusEditForm")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class BatchWorkflowStatusEditForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData)

    Public Property NAME As InArgument(Of String)
    Public Property ISINITIALSTATE As InArgument(Of Boolean?)
    Public Property ALLOWEDIT As InArgument(Of Boolean?)
    Public Property ALLOWCOMMIT As InArgument(Of Boolean?)
    Public Property ENFORCETOTALMATCHING As InArgument(Of Boolean?)
    Public Property OVERDUEIN As InArgument(Of Byte?)

    ''' <summary>
    ''' Follows the same copying rules as the assign-only class. Its field list is written out
    ''' separately, so a new field has to be added in both places.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData)
        If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
        If ISINITIALSTATE.Expression IsNot Nothing Then fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
        If ALLOWEDIT.Expression IsNot Nothing Then fd.ALLOWEDIT = ALLOWEDIT.Get(context)
        If ALLOWCOMMIT.Expression IsNot Nothing Then fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
        If ENFORCETOTALMATCHING.Expression IsNot Nothing Then fd.ENFORCETOTALMATCHING = ENFORCETOTALMATCHING.Get(context)
        If OVERDUEIN.Expression IsNot Nothing Then fd.OVERDUEIN = OVERDUEIN.Get(context)
    End Sub

    ''' <summary>
    ''' Same delegation as the load-only class, fully qualified for the same name-clash reason.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStatusEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Workflow Status Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch workflow status."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ("Batch Workflow State")
        End Get
    End Property
End Class

End Namespace
