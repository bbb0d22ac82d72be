' Wraps the Workflow Task edit form as a workflow activity built on EditForm(Of
' WorkflowTaskEditFormData). ExecuteDataFormLoad gets the form data for a record id from the web
' API client's LoadData. AssignValuesToFormData copies the activity's bound arguments onto a form
' data object. Both are overrides that the EditForm base class invokes. The CatalogSpec properties
' return fixed text naming the activity and its record type.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowTask
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace EditForms.WorkflowTask

''' <summary>
''' Sealed, and typed to WorkflowTaskEditFormData through the generic base. The attribute picks the
''' toolbox image and label, and EditFormDesigner is its design surface.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowTaskEditForm"), Designer(GetType(EditFormDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class WorkflowTaskEditForm
    Inherits EditForm(Of WorkflowTaskEditFormData)

    ''' <summary>
    ''' Each of the nine arguments feeds the same-named field of WorkflowTaskEditFormData in
    ''' AssignValuesToFormData. The nullable types let a bound expression supply no value.
    ''' </summary>
    Public Property BBWORKFLOWINSTANCEINFOID As InArgument(Of Guid?)
    Public Property WORKFLOWINBOXID As InArgument(Of Guid?)
    Public Property TASKSUBJECT As InArgument(Of String)
    Public Property TASKDESCRIPTION As InArgument(Of String)
    Public Property COMPLETED As InArgument(Of Boolean?)
    Public Property DATEASSIGNED As InArgument(Of Date?)
    Public Property DATEDUE As InArgument(Of Date?)
    Public Property DATECOMPLETED As InArgument(Of Date?)
    Public Property CATEGORY As InArgument(Of String)

    ''' <summary>
    ''' Copies an argument only when an expression is bound to it, so an unbound argument leaves
    ''' that field as fd already holds it. A bound expression that yields Nothing still overwrites.
    ''' For example, binding DATEDUE to such an expression sets fd.DATEDUE to Nothing, while leaving
    ''' DATEDUE unbound keeps the date fd held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WorkflowTaskEditFormData)

        If Me.BBWORKFLOWINSTANCEINFOID.Expression IsNot Nothing Then
            fd.BBWORKFLOWINSTANCEINFOID = Me.BBWORKFLOWINSTANCEINFOID.Get(context)
        End If

        If Me.WORKFLOWINBOXID.Expression IsNot Nothing Then
            fd.WORKFLOWINBOXID = Me.WORKFLOWINBOXID.Get(context)
        End If

        If Me.TASKSUBJECT.Expression IsNot Nothing Then
            fd.TASKSUBJECT = Me.TASKSUBJECT.Get(context)
        End If

        If Me.TASKDESCRIPTION.Expression IsNot Nothing Then
            fd.TASKDESCRIPTION = Me.TASKDESCRIPTION.Get(context)
        End If

        If Me.COMPLETED.Expression IsNot Nothing Then
            fd.COMPLETED = Me.COMPLETED.Get(context)
        End If

        If Me.DATEASSIGNED.Expression IsNot Nothing Then
            fd.DATEASSIGNED = Me.DATEASSIGNED.Get(context)
        End If

        If Me.DATEDUE.Expression IsNot Nothing Then
            fd.DATEDUE = Me.DATEDUE.Get(context)
        End If

        If Me.DATECOMPLETED.Expression IsNot Nothing Then
            fd.DATECOMPLETED = Me.DATECOMPLETED.Get(context)
        End If

        If Me.CATEGORY.Expression IsNot Nothing Then
            fd.CATEGORY = Me.CATEGORY.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' The Global-qualified path is needed because this class is also named WorkflowTaskEditForm,
    ''' so an unqualified name would resolve to this activity. provider and recordId pass through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WorkflowTaskEditFormData
        Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowTask.WorkflowTaskEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Task Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used for editing the given Workflow Task"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Workflow Task"
        End Get
    End Property

End Class

End Namespace
