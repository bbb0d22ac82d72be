' Provides four activities for GlobalChangeEditFormData: save, load, assign-values, and an
' edit-form activity that both loads and assigns. Assigning copies NAME, GLOBALCHANGEDATAFORMITEM
' and SITEID onto the form data, each only when its argument is bound to an expression, and both
' assigning classes declare and copy these three in the same way. The load and edit-form classes
' load by calling the WebApiClient GlobalChangeEditForm.LoadData directly with the provider and
' record ID. The save, load and edit-form classes all return the same three fixed catalog strings.
' The file is compiled only when BB_CODEGEN_PENDING is not defined.
#If Not BB_CODEGEN_PENDING Then

  Option Explicit On 
  Option Strict On
  Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.GlobalChangeInstance
  Namespace EditForms.GlobalChangeInstance
'''<summary>
'''EditFormSave activity used to save edit form data for GlobalChangeEditFormData.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeEditForm (Save)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
Public NotInheritable Class GlobalChangeEditFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of GlobalChangeEditFormData)

    ''' <summary>
    ''' Only the catalog strings are defined here; everything else this activity does is inherited
    ''' from EditFormSave(Of GlobalChangeEditFormData).
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Global Change Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' The load and edit-form classes return this exact text too, so changing it here alone
            ' would make the three classes differ.
            Return "Dataform for editting a global change"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' The record type names the instance rather than the form, and it is the same string
            ' in all three classes.
            Return "Global Change Instance"
        End Get
    End Property

End Class

'''<summary>
'''EditFormLoad activity used to load dataform data.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "GlobalChangeEditForm (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
Public NotInheritable Class GlobalChangeEditFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of GlobalChangeEditFormData)

    ''' <summary>
    ''' Loads data.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="provider">Service provider (required).</param>
    ''' <param name="recordId">Record ID (required).</param>
    ''' <returns>GlobalChangeEditFormData instance.</returns>
    ''' <remarks>Loads record data.</remarks>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
        ByVal recordId As System.String) As GlobalChangeEditFormData

        ' Delegates entirely to the WebApiClient GlobalChangeEditForm.LoadData. The Global prefix
        ' is required because the simple name would otherwise bind to the GlobalChangeEditForm
        ' activity declared in this namespace.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.GlobalChangeInstance.GlobalChangeEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' These are the same fixed strings as in the save class; none depends on recordId.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Global Change Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Dataform for editting a global change"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Global Change Instance"
        End Get
    End Property

End Class

'''<summary>
'''Edit form activity used to set values for GlobalChangeEditFormData.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "GlobalChangeEditForm (Assign Values)")>  _
Public NotInheritable Class GlobalChangeEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of GlobalChangeEditFormData)

    ''' <summary>
    ''' There is one argument for each form data field that can be assigned; each is optional,
    ''' because AssignValuesToFormData skips unbound ones.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property [NAME] As System.Activities.InArgument(Of System.String)

    ''' <summary>
    ''' This is a plain String argument, and its content is copied onto fd without any
    ''' interpretation here.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property GLOBALCHANGEDATAFORMITEM As System.Activities.InArgument(Of System.String)

    ''' <summary>
    ''' The Nullable(Of Guid) type lets a bound expression supply either a Guid or, explicitly,
    ''' Nothing.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">GlobalChangeEditFormData (required).</param>
    ''' <remarks>GlobalChangeEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As GlobalChangeEditFormData)

        ' For example, with NAME bound to a non-empty string and the other two arguments unbound,
        ' only fd.NAME changes; GLOBALCHANGEDATAFORMITEM and SITEID keep the values fd already
        ' held.
        If [NAME].Expression IsNot Nothing Then
            fd.NAME = [NAME].Get(context)
        End If
        ' Each block writes a different field, so the order of the three checks does not change
        ' the outcome.
        If GLOBALCHANGEDATAFORMITEM.Expression IsNot Nothing Then
            fd.GLOBALCHANGEDATAFORMITEM = GLOBALCHANGEDATAFORMITEM.Get(context)
        End If
        ' A bound SITEID whose expression yields Nothing still passes this check and clears
        ' fd.SITEID; only an unbound argument leaves that field alone.
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

    End Sub

End Class

'''<summary>
'''Edit form activity for GlobalChangeEditForm.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeEditForm"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
Public NotInheritable Class GlobalChangeEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of GlobalChangeEditFormData)

    ''' <summary>
    ''' These are the same three arguments, with the same types, as on
    ''' GlobalChangeEditFormAssignValues, so adding a field means adding it to both classes and both
    ''' copy methods.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property [NAME] As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property GLOBALCHANGEDATAFORMITEM As System.Activities.InArgument(Of System.String)

    <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Property SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' AssignValuesToFormData.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="fd">GlobalChangeEditFormData (required).</param>
    ''' <remarks>GlobalChangeEditFormData.</remarks>
    Protected Overrides Sub AssignValuesToFormData( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal fd As GlobalChangeEditFormData)

        ' The copying rule is the same as in the assign-values class: an argument is read through
        ' Get(context) only when it has an Expression.
        If [NAME].Expression IsNot Nothing Then
            fd.NAME = [NAME].Get(context)
        End If
        If GLOBALCHANGEDATAFORMITEM.Expression IsNot Nothing Then
            fd.GLOBALCHANGEDATAFORMITEM = GLOBALCHANGEDATAFORMITEM.Get(context)
        End If
        ' SITEID is copied last, but no block reads another block's result, so moving it changes
        ' nothing.
        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Loads data.
    ''' </summary>
    ''' <param name="context">Current code activity context (required).</param>
    ''' <param name="provider">Service provider (required).</param>
    ''' <param name="recordId">Record ID (required).</param>
    ''' <returns>GlobalChangeEditFormData instance.</returns>
    ''' <remarks>Loads record data.</remarks>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
        ByVal recordId As System.String) As GlobalChangeEditFormData

        ' Returns the LoadData result directly; recordId is not checked here, so an empty or
        ' unknown ID is passed on to LoadData as is.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.GlobalChangeInstance.GlobalChangeEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' This is the third copy of the catalog name in this file; keep it equal to the one in the
    ''' save and load classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Global Change Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Dataform for editting a global change"
        End Get
    End Property

    ''' <summary>
    ''' The record type is a fixed string, identical to the one in the other two classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Global Change Instance"
        End Get
    End Property

End Class
End Namespace

#End If
