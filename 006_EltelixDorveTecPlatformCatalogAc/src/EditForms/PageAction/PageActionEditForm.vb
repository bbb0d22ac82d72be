' Page action editing is exposed to workflows through four activities that share
' PageActionEditFormData: Save, Load, Assign Values and a combined edit form activity. Load and
' the combined activity obtain the data by passing the provider and record id to the web API
' client's LoadData and returning its result unchanged. Assign Values and the combined activity
' carry one input, the page action XML, which they write into the data object only when the
' workflow binds it. The rest of each activity's work, including saving, lives in its generic base
' class; these classes add the catalog strings, toolbox icons and labels.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageAction
imports Eltelix.DorveTec.WebAPI
Namespace EditForms.PageAction
''' <summary>
''' The toolbox label's suffix, here (Save), is what tells this activity apart from the other
''' activities of the same form in the toolbox.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionEditForm (Save)")>
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
Public NotInheritable Class PageActionEditFormSave
    Inherits EditFormSave(Of PageActionEditFormData)
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the definition for the given page action."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page Action"
        End Get
    End Property
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageActionEditForm (Load)")>
Public NotInheritable Class PageActionEditFormLoad
    Inherits EditFormLoad(Of PageActionEditFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageActionEditFormData
        ' Qualified from Global since PageActionEditForm on its own would bind to the activity
        ' class declared later in this namespace.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageAction.PageActionEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the definition for the given page action."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page Action"
        End Get
    End Property
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageActionEditForm (Assign Values)")>
Public NotInheritable Class PageActionEditFormAssignValues
    Inherits FormDataAssignValues(Of PageActionEditFormData)
    ''' <summary>
    ''' Holds an expression, not a value; the value is read from the activity context at run time.
    ''' </summary>
    Public Property PAGEACTIONXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageActionEditFormData)
        ' An unbound argument skips the assignment, so PAGEACTIONXML keeps the value already in
        ' the form data rather than being overwritten.
        If Me.PAGEACTIONXML.Expression IsNot Nothing Then
            fd.PAGEACTIONXML = Me.PAGEACTIONXML.Get(context)
        End If
    End Sub
End Class
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionEditForm")>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageActionEditForm
    Inherits EditForm(Of PageActionEditFormData)
    Public Property PAGEACTIONXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageActionEditFormData)
        If Me.PAGEACTIONXML.Expression IsNot Nothing Then
            fd.PAGEACTIONXML = Me.PAGEACTIONXML.Get(context)
        End If
    End Sub
    ''' <summary>
    ''' Returns the client's result directly, so whatever LoadData returns or throws reaches the
    ''' base class unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageActionEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageAction.PageActionEditForm.LoadData(provider, recordId)
    End Function
    ''' <summary>
    ''' These three strings match those of the Save and Load activities; keep them identical when
    ''' editing.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Action Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits the definition for the given page action."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page Action"
        End Get
    End Property
End Class
End Namespace
