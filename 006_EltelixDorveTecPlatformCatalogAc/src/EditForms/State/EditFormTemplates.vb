' Declares workflow activities that read and edit catalog records of three kinds (State records,
' several Task variants and an ad-hoc query hierarchy) through typed form-data objects from the
' Web API client. A record type may get a Load activity, a Save activity, an Assign Values
' activity and a combined edit-form activity, each bound to the same form-data type through a
' generic base class. Loading always goes through the client's shared LoadData with a provider and
' record id. Assigning copies only the workflow arguments that were actually bound onto the
' form-data object. Every activity also reports fixed catalog name, description and record-type
' strings for the designer and toolbox.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.State
    ''' <summary>
    ''' Sets selected fields on a StateEditFormData object already held by the workflow. The toolbox
    ''' attribute supplies the icon resource and the label "StateEditForm (Assign Values)" shown to
    ''' designers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StateEditForm (Assign Values)")> _
    Public NotInheritable Class StateEditFormAssignValues 
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)
        
        ''' <summary>
        ''' Optional input. Leaving it unbound keeps the form data's current DESCRIPTION, whereas a
        ''' bound expression that evaluates to Nothing overwrites it with Nothing.
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)
        
        Public Property ABBREVIATION As InArgument(Of String)
        
        ''' <summary>
        ''' Nullable so that the tri-state value of the form field (True, False or no value) can be
        ''' passed through unchanged.
        ''' </summary>
        Public Property INACTIVE As InArgument(Of System.Nullable(Of Boolean))
        
        ''' <summary>
        ''' Copies each bound argument into fd in a fixed order: DESCRIPTION, then ABBREVIATION,
        ''' then INACTIVE. The order has no effect, because each field is written independently. Any
        ''' field whose argument has no expression keeps whatever value fd already carried, so a
        ''' partial update touches only the fields the designer filled in.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)
            ' Expression is Nothing when the argument was never bound in the designer. Testing it
            ' separates "not supplied" from "supplied as Nothing", which Get alone cannot do. The
            ' single local is reused for each argument in turn.
            Dim assignedValue As System.Activities.Activity = Me.DESCRIPTION.Expression
            If (assignedValue IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            assignedValue = Me.ABBREVIATION.Expression
            If (assignedValue IsNot Nothing) Then
                fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
            End If
            ' Example: with INACTIVE bound to True and the other two arguments unbound, only
            ' fd.INACTIVE changes and DESCRIPTION and ABBREVIATION keep their loaded values.
            assignedValue = Me.INACTIVE.Expression
            If (assignedValue IsNot Nothing) Then
                fd.INACTIVE = Me.INACTIVE.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined edit-form activity for State records. It pairs the same selective assignment as
    ''' StateEditFormAssignValues with its own load override and catalog metadata. Its designer is
    ''' set to EditFormDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StateEditForm")> _
    <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class StateEditForm 
        Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)
        
        ''' <summary>
        ''' These three arguments repeat the Assign Values class one for one. Adding or removing a
        ''' form field means changing both classes together.
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)
        
        Public Property ABBREVIATION As InArgument(Of String)
        
        Public Property INACTIVE As InArgument(Of System.Nullable(Of Boolean))
        
        ''' <summary>
        ''' Same bound-only copying rule as StateEditFormAssignValues.AssignValuesToFormData.
        ''' Unbound arguments leave the matching fd fields untouched.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)
            Dim assignedValue As System.Activities.Activity = Me.DESCRIPTION.Expression
            If (assignedValue IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            assignedValue = Me.ABBREVIATION.Expression
            If (assignedValue IsNot Nothing) Then
                fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
            End If
            assignedValue = Me.INACTIVE.Expression
            If (assignedValue IsNot Nothing) Then
                fd.INACTIVE = Me.INACTIVE.Get(context)
            End If
        End Sub
        
        
        ''' <summary>
        ''' Fetches the State record identified by recordId through the given provider and returns
        ''' it as typed form data. The workflow context is accepted but not read here. Whatever
        ''' LoadData returns, Nothing included, is passed back unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData
            ' The full namespace path is needed. Inside this class, the bare name StateEditForm
            ' would resolve to this activity class and not to the client type that exposes
            ' LoadData.
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditForm.LoadData(provider, recordId)
            Return fdv
        End Function
        
        ''' <summary>
        ''' Constant catalog name shared with no other class in this namespace. It identifies which
        ''' catalog form this activity stands for.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "State Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit DataForm Template for State records"
            End Get
        End Property
        
        ''' <summary>
        ''' Names the record type the form edits. Only the State classes return "State".
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "State"
            End Get
        End Property
    End Class
End Namespace

Namespace EditForms.Task
    ''' <summary>
    ''' Save activity for the Browse Query Results task form. It declares no arguments and overrides
    ''' only the catalog metadata, so any saving behaviour comes from EditFormSave over
    ''' BrowseQueryResultsTaskEditData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseQueryResultsTaskEdit (Save)")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class BrowseQueryResultsTaskEditSave 
        Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
        
        
        ''' <summary>
        ''' Returns the same name, description and record type as the Load and combined classes for
        ''' this form. The three must stay identical to refer to the same catalog form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Browse Query Results Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Browse Query Results' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Load-only activity for the Browse Query Results task form, shown in the toolbox with the
    ''' edit-data-form icon and given EditFormLoadDesigner as its designer.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BrowseQueryResultsTaskEdit (Load)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class BrowseQueryResultsTaskEditLoad 
        Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
        
        
        ''' <summary>
        ''' Returns the task's form data for recordId by calling the client's shared LoadData. It
        ''' matches the combined BrowseQueryResultsTaskEdit class exactly.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData
            ' Fully qualified for the same reason as in the other loaders: within this namespace,
            ' BrowseQueryResultsTaskEdit alone would name the activity class declared further
            ' down.
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEdit.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Browse Query Results Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Browse Query Results' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Assign Values activity for the Browse Query Results task form. Its only writable field is
    ''' the task specification XML.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BrowseQueryResultsTaskEdit (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseQueryResultsTaskEditAssignValues 
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
        
        ''' <summary>
        ''' Passed through as a plain string. Nothing here parses or checks the XML before it is
        ''' stored on the form data.
        ''' </summary>
        Public Property TASKSPECXML As InArgument(Of String)
        
        ''' <summary>
        ''' Writes TASKSPECXML only when the argument is bound. If it is unbound, the loaded XML is
        ''' kept as is.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined edit activity for the Browse Query Results task. It has one argument, one
    ''' assignment and one loader, identical to the separate Assign Values and Load classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BrowseQueryResultsTaskEdit")> _
    Public NotInheritable Class BrowseQueryResultsTaskEdit 
        Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
        
        ''' <summary>
        ''' Same single argument as BrowseQueryResultsTaskEditAssignValues. Keep the two in step
        ''' when the form data changes.
        ''' </summary>
        Public Property TASKSPECXML As InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData)
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' The context parameter is unused, and the result depends only on the provider and
        ''' recordId.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEditData
            ' The bare name here would mean this same activity class. The qualified client type is
            ' the one whose shared LoadData performs the fetch.
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.BrowseQueryResultsTaskEdit.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Browse Query Results Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Browse Query Results' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Save activity for the Run Business Process task form. Like the other Save classes, it adds
    ''' only catalog name, description and record type on top of EditFormSave.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RunBusinessProcessTaskEdit (Save)")> _
    Public NotInheritable Class RunBusinessProcessTaskEditSave 
        Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
        
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Must match the Load and combined Run Business Process classes below, which
                ' return the same three strings.
                Return "Run Business Process Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Run Business Process' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Load-only activity for the Run Business Process task form, using the edit-data-form toolbox
    ''' icon and EditFormLoadDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RunBusinessProcessTaskEdit (Load)")> _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class RunBusinessProcessTaskEditLoad 
        Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
        
        
        ''' <summary>
        ''' Delegates straight to the client's LoadData. The context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData
            ' Qualified because RunBusinessProcessTaskEdit on its own resolves to the activity
            ' class in this namespace.
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEdit.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Run Business Process Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Run Business Process' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Assign Values activity for the Run Business Process task form, limited to the task
    ''' specification XML.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RunBusinessProcessTaskEdit (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RunBusinessProcessTaskEditAssignValues 
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
        
        Public Property TASKSPECXML As InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
            ' An unbound argument has a Nothing expression, so fd.TASKSPECXML keeps its current
            ' value. A bound expression yielding Nothing clears it.
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined edit activity for the Run Business Process task. Its field list and loader repeat
    ''' the separate Assign Values and Load classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RunBusinessProcessTaskEdit")> _
    Public NotInheritable Class RunBusinessProcessTaskEdit 
        Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
        
        Public Property TASKSPECXML As InArgument(Of String)
        
        ''' <summary>
        ''' Same bound-only rule as the other TASKSPECXML assignments.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData)
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches by recordId through the provider. Any failure from LoadData is not caught here
        ''' and reaches the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEditData
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.RunBusinessProcessTaskEdit.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Run Business Process Task Edit"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given 'Run Business Process' task."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Save activity for the general Task Edit Form. It carries no arguments of its own, only
    ''' catalog metadata.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TaskEditForm (Save)")> _
    Public NotInheritable Class TaskEditFormSave 
        Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
        
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Task Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits task properties."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Load-only activity for the Task Edit Form, with the same icon and designer pattern as the
    ''' other Load classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "TaskEditForm (Load)")> _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class TaskEditFormLoad 
        Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
        
        
        ''' <summary>
        ''' Returns TaskEditFormData from the client loader, unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData
            ' Qualified so that the call reaches the client type rather than the TaskEditForm
            ' activity declared below.
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditForm.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Task Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits task properties."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Assign Values activity for the Task Edit Form. TASKSPECXML is its only field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TaskEditForm (Assign Values)")> _
    Public NotInheritable Class TaskEditFormAssignValues 
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
        
        Public Property TASKSPECXML As InArgument(Of String)
        
        ''' <summary>
        ''' Writes TASKSPECXML only when the designer bound an expression to it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Combined edit activity for the Task Edit Form. Its argument, assignment and loader match
    ''' TaskEditFormAssignValues and TaskEditFormLoad.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TaskEditForm")> _
    Public NotInheritable Class TaskEditForm 
        Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
        
        Public Property TASKSPECXML As InArgument(Of String)
        
        ''' <summary>
        ''' Leaves fd.TASKSPECXML untouched when the argument is unbound.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData)
            Dim assignedValue As System.Activities.Activity = Me.TASKSPECXML.Expression
            If (assignedValue IsNot Nothing) Then
                fd.TASKSPECXML = Me.TASKSPECXML.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' Context unused. The result comes entirely from the provider and recordId.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData
            Dim fdv As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditFormData
            fdv = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Task.TaskEditForm.LoadData(provider, recordId)
            Return fdv
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Task Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits task properties."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Task"
            End Get
        End Property
    End Class
End Namespace

Namespace EditForms.TopLevel
    ''' <summary>
    ''' Save activity for the ad-hoc query hierarchy form. This namespace declares no Load or Assign
    ''' Values class for that form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryHierarchyEditForm (Save)")> _
    Public NotInheritable Class AdHocQueryHierarchyEditFormSave 
        Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel.AdHocQueryHierarchyEditFormData)
        
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-Hoc Query Hierarchy Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This data form is used to edit the query hierarchy."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Returns an empty string, unlike every other class here, each of which returns
                ' "State" or "Task".
                Return ""
            End Get
        End Property
    End Class
End Namespace
