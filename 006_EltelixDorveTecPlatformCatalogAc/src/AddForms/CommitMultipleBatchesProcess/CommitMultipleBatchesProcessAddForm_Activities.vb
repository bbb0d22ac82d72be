' Defines the workflow activities for two add forms that create a commit multiple batches process
' parameter set: a Save, a Load and an Assign Values activity for each form, plus a combined
' activity for the first form only. The Load activities build their form data object by calling
' the web API client's LoadData with the service provider alone; the context record id is not
' used. The Assign Values code writes workflow arguments onto a form data object it is handed,
' such as one a Load activity returned, and skips every argument that has no bound expression, so
' loaded defaults survive. The catalog spec properties return fixed strings that tie each activity
' to one catalog form spec, and they are what set Add Form apart from Add Form 2.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.CommitMultipleBatchesProcess

  ''' <summary>
  ''' Save for the Add Form for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
     "CommitMultipleBatchesProcessAddForm (Save)"),
   System.ComponentModel.Designer(GetType(AddFormSaveDesigner)),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddFormSave
    Inherits AddFormSave(Of CommitMultipleBatchesProcessAddFormData)

    ''' <summary>
    ''' The Load and combined activities for this form return the same string. The Add Form 2
    ''' activities return a name ending in " 2", which is the only spec string that differs between
    ''' the two forms.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Commit Multiple Batches Process Add Form"
      End Get
    End Property

    ''' <summary>
    ''' This text is identical for Add Form and Add Form 2, so it cannot be used to tell the two
    ''' forms apart.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Data form for adding a new commit multiple batches process parameter set."
      End Get
    End Property

    ''' <summary>
    ''' Both forms report this same record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

    ''' <summary>
    ''' An empty string means the form has no context record type, which fits the Load step ignoring
    ''' contextRecordId.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Load for the Add Form for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png",
     "CommitMultipleBatchesProcessAddForm (Load)"),
   System.ComponentModel.Designer(GetType(AddFormLoadDesigner)),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddFormLoad
    Inherits AddFormLoad(Of CommitMultipleBatchesProcessAddFormData)

    ''' <summary>
    ''' Neither context nor contextRecordId is read, so the loaded data depends only on what
    ''' LoadData returns for the provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CommitMultipleBatchesProcessAddFormData
      ' The call is fully qualified because this namespace also declares an activity class named
      ' CommitMultipleBatchesProcessAddForm. Left unqualified, the name would resolve to that
      ' local activity class instead of the web API client class.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Commit Multiple Batches Process Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Data form for adding a new commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Assign Values for the Add Form for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
    "CommitMultipleBatchesProcessAddForm (Assign Values)"),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddFormAssignValues
    Inherits FormDataAssignValues(Of CommitMultipleBatchesProcessAddFormData)

    ''' <summary>
    ''' Each InArgument is set in the workflow designer and maps to the form data field of the same
    ''' name. Field types match exactly, as Option Strict On requires, so no conversion takes place.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' The Nullable type lets a bound expression write Nothing into the field, which differs from
    ''' leaving the argument unbound, because an unbound argument does not touch the field at all.
    ''' </summary>
    Public Property SELECTIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property PURGEBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' Each field is overwritten only when its argument has an expression. For example, if only
    ''' NAME is bound and evaluates to "Nightly", fd.NAME becomes "Nightly" and the other six fields
    ''' keep whatever values fd already had. The assignments are independent of one another, so
    ''' their order does not affect the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CommitMultipleBatchesProcessAddFormData)
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
    End Sub
  End Class

  ''' <summary>
  ''' Combination of Save, Load, and Assign Values for the Add Form for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
    "CommitMultipleBatchesProcessAddForm"),
   System.ComponentModel.Designer(GetType(AddFormDesigner)),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddForm
    Inherits AddForm(Of CommitMultipleBatchesProcessAddFormData)

    ''' <summary>
    ''' This class inherits from AddForm, not FormDataAssignValues, so it declares its own copy of
    ''' the seven arguments used by the Assign Values activity. A field added to the form data must
    ''' be added in both places.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    Public Property SELECTIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property PURGEBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' This follows the same rule as the separate Assign Values activity: an argument with no
    ''' expression leaves the loaded value in fd unchanged.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CommitMultipleBatchesProcessAddFormData)
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
    End Sub

    ''' <summary>
    ''' This does the same as the Load activity, using the same full qualification, which is needed
    ''' here because the unqualified name would resolve to this very class.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CommitMultipleBatchesProcessAddFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm.LoadData(provider)
    End Function
    ''' <summary>
    ''' These four strings must stay the same as those in the Save and Load activities for Add Form
    ''' if all three are to describe the same spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Commit Multiple Batches Process Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Data form for adding a new commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

    ''' <summary>
    ''' An empty string again means no context record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Save for the Add Form 2 for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
     "CommitMultipleBatchesProcessAddForm2 (Save)"),
   System.ComponentModel.Designer(GetType(AddFormSaveDesigner)),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddForm2Save
    Inherits AddFormSave(Of CommitMultipleBatchesProcessAddForm2Data)

    ''' <summary>
    ''' The trailing " 2" is what points these activities at the second form's spec rather than the
    ''' first.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Commit Multiple Batches Process Add Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        ' The description is word for word the same as Add Form's.
        Return "Data form for adding a new commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Load for the Add Form 2 for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png",
     "CommitMultipleBatchesProcessAddForm2 (Load)"),
   System.ComponentModel.Designer(GetType(AddFormLoadDesigner)),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddForm2Load
    Inherits AddFormLoad(Of CommitMultipleBatchesProcessAddForm2Data)

    ''' <summary>
    ''' This loads through the web API client's CommitMultipleBatchesProcessAddForm2 class and
    ''' returns its form data type. As in the first form, only the provider is passed.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CommitMultipleBatchesProcessAddForm2Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CommitMultipleBatchesProcess.CommitMultipleBatchesProcessAddForm2.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Commit Multiple Batches Process Add Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Data form for adding a new commit multiple batches process parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Assign Values for the Add Form 2 for Commit Multiple Batches Process.
  ''' </summary>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
    "CommitMultipleBatchesProcessAddForm2 (Assign Values)"),
   System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   Public NotInheritable Class CommitMultipleBatchesProcessAddForm2AssignValues
    Inherits FormDataAssignValues(Of CommitMultipleBatchesProcessAddForm2Data)

    ''' <summary>
    ''' The second form takes nine arguments: the seven from Add Form plus COMMIT and SITEID.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' The value type is nested inside the Add Form 2 data class, so a bound expression must
    ''' produce a value of that exact type.
    ''' </summary>
    Public Property COMMIT As InArgument(Of CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES)
    Public Property SELECTIONID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property PURGEBATCHES As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    ''' SITEID is nullable like SELECTIONID, so a bound expression can set it to Nothing.
    ''' </summary>
    Public Property SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' Each of the nine fields is written only when its argument has an expression. Binding just
    ''' COMMIT and SITEID, for example, changes those two fields and leaves the other seven as
    ''' loaded.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CommitMultipleBatchesProcessAddForm2Data)
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If COMMIT.Expression IsNot Nothing Then fd.COMMIT = COMMIT.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
      ' SITEID is written last, but nothing depends on that order, since each line reads only its
      ' own argument.
      If SITEID.Expression IsNot Nothing Then fd.SITEID = SITEID.Get(context)
    End Sub
  End Class

End Namespace
