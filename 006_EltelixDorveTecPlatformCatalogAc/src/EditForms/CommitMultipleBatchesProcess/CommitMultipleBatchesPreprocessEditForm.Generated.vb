' Workflow activities let a process that commits several batches have its pre-start parameters
' loaded, changed and saved through the catalog web API client. Two form-data variants are
' covered, and the second adds a COMMITEDIT field to the same five parameters. Load activities
' pass a provider and record id to the client's static LoadData and return its result. Assign
' activities copy onto an existing form-data object only those InArguments that have a bound
' expression. The combined EditForm classes carry both the load and the assign override, and the
' whole file is compiled only when the BBAUTO symbol is not defined.
#If Not BBAUTO Then
Option Explicit On
Option Infer On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CommitMultipleBatchesProcess

    ''' <summary>
    ''' Load-only activity for the first form variant; beyond the data-loading call and three
    ''' descriptive strings, its behaviour comes from EditFormLoad.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CommitMultipleBatchesPreprocessEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditFormLoad
        Inherits EditFormLoad(Of CommitMultipleBatchesPreprocessEditFormData)

        ''' <summary>
        ''' Forwards provider and recordId unchanged to the client's LoadData for the first variant
        ''' and ignores the workflow context; whatever LoadData returns or throws for a given record
        ''' id reaches the caller as is.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CommitMultipleBatchesPreprocessEditFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesPreprocessEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The same name, description and record type are repeated in the combined
        ''' CommitMultipleBatchesPreprocessEditForm class, so a change here has to be copied there
        ''' to keep the catalog entries consistent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Commit Multiple Batches Preprocess Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
            End Get
        End Property

        ''' <summary>
        ''' All six activity classes in this namespace return this same record type, which ties both
        ''' form variants to one kind of record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Commit Multiple Batches Process"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign-only activity for the first variant; it changes fields of a form-data object it is
    ''' handed and performs no load or save itself.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesPreprocessEditForm (Assign Values)")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditFormAssignValues
        Inherits FormDataAssignValues(Of CommitMultipleBatchesPreprocessEditFormData)

        ''' <summary>
        ''' Wrapped in Nullable so that a bound expression can set the field to Nothing on purpose,
        ''' which differs from leaving the argument unbound.
        ''' </summary>
        Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property CREATEOUTPUTSELECTION As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEEXCEPTIONBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property PURGEBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEBATCHCONTROLREPORTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Each of the five blocks tests Expression on its own, so any subset of arguments can be
        ''' bound; for example, binding only PURGEBATCHES to True changes fd.PURGEBATCHES and leaves
        ''' the other four fields as they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesPreprocessEditFormData)

            ' An unbound argument leaves fd.SELECTIONID untouched, while one bound to an
            ' expression that yields Nothing clears it; the InArgument object itself has to exist,
            ' because only its Expression is checked.
            If SELECTIONID.Expression IsNot Nothing Then
                fd.SELECTIONID = Me.SELECTIONID.Get(context)
            End If

            ' Same pattern as above; each block writes a different field, so the order of the
            ' blocks has no effect on the result.
            If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then
                fd.CREATEOUTPUTSELECTION = Me.CREATEOUTPUTSELECTION.Get(context)
            End If

            If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then
                fd.CREATEEXCEPTIONBATCHES = Me.CREATEEXCEPTIONBATCHES.Get(context)
            End If

            If PURGEBATCHES.Expression IsNot Nothing Then
                fd.PURGEBATCHES = Me.PURGEBATCHES.Get(context)
            End If

            If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then
                fd.CREATEBATCHCONTROLREPORTS = Me.CREATEBATCHCONTROLREPORTS.Get(context)
            End If

        End Sub

    End Class

    ''' <summary>
    ''' Combined activity for the first variant; it holds copies of both the load override and the
    ''' assign override shown in the two classes above, so a change to either of those must be
    ''' mirrored here.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesPreprocessEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm
        Inherits EditForm(Of CommitMultipleBatchesPreprocessEditFormData)
        '
        ' Fields
        '
        Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property CREATEOUTPUTSELECTION As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEEXCEPTIONBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property PURGEBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEBATCHCONTROLREPORTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Same bound-only copying as the assign activity above: every field whose argument has no
        ''' expression keeps the value it already had on fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesPreprocessEditFormData)

            If SELECTIONID.Expression IsNot Nothing Then
                fd.SELECTIONID = Me.SELECTIONID.Get(context)
            End If

            If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then
                fd.CREATEOUTPUTSELECTION = Me.CREATEOUTPUTSELECTION.Get(context)
            End If

            If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then
                fd.CREATEEXCEPTIONBATCHES = Me.CREATEEXCEPTIONBATCHES.Get(context)
            End If

            If PURGEBATCHES.Expression IsNot Nothing Then
                fd.PURGEBATCHES = Me.PURGEBATCHES.Get(context)
            End If

            If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then
                fd.CREATEBATCHCONTROLREPORTS = Me.CREATEBATCHCONTROLREPORTS.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Identical delegation to the first variant's LoadData; the context argument is unused
        ''' here as well.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CommitMultipleBatchesPreprocessEditFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesPreprocessEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Commit Multiple Batches Preprocess Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Commit Multiple Batches Process"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Save activity for the second variant; it overrides only the descriptive strings and leaves
    ''' all saving behaviour to EditFormSave.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesPreprocessEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2Save
        Inherits EditFormSave(Of CommitMultipleBatchesPreprocessEditForm2Data)


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Differs from the first variant's name only by the trailing 2, which keeps the
                ' two catalog entries apart while the description and record type stay the same.
                Return "Commit Multiple Batches Preprocess Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Commit Multiple Batches Process"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Load-only activity for the second variant; it returns
    ''' CommitMultipleBatchesPreprocessEditForm2Data instead of the first variant's data type.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CommitMultipleBatchesPreprocessEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2Load
        Inherits EditFormLoad(Of CommitMultipleBatchesPreprocessEditForm2Data)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CommitMultipleBatchesPreprocessEditForm2Data

            ' Calls the Form2 client class rather than the first variant's, so the two load
            ' activities cannot be swapped without changing their data type.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesPreprocessEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Commit Multiple Batches Preprocess Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Commit Multiple Batches Process"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign-only activity for the second variant, with the same five parameters as the first plus
    ''' COMMITEDIT.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesPreprocessEditForm2 (Assign Values)")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2AssignValues
        Inherits FormDataAssignValues(Of CommitMultipleBatchesPreprocessEditForm2Data)

        ''' <summary>
        ''' Typed as the nested COMMITEDITVALUES type of the data class rather than as a Nullable
        ''' wrapper, so its empty state is whatever that nested type allows.
        ''' </summary>
        Public Property COMMITEDIT As System.Activities.InArgument(Of CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES)

        Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property CREATEOUTPUTSELECTION As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEEXCEPTIONBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property PURGEBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEBATCHCONTROLREPORTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Six independent bound-only copies; with only COMMITEDIT and SELECTIONID bound, those two
        ''' fields change and the four boolean flags keep their prior values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesPreprocessEditForm2Data)

            ' Handled first, but since every block targets its own field, moving it does not
            ' change the outcome.
            If COMMITEDIT.Expression IsNot Nothing Then
                fd.COMMITEDIT = Me.COMMITEDIT.Get(context)
            End If

            If SELECTIONID.Expression IsNot Nothing Then
                fd.SELECTIONID = Me.SELECTIONID.Get(context)
            End If

            If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then
                fd.CREATEOUTPUTSELECTION = Me.CREATEOUTPUTSELECTION.Get(context)
            End If

            If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then
                fd.CREATEEXCEPTIONBATCHES = Me.CREATEEXCEPTIONBATCHES.Get(context)
            End If

            If PURGEBATCHES.Expression IsNot Nothing Then
                fd.PURGEBATCHES = Me.PURGEBATCHES.Get(context)
            End If

            If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then
                fd.CREATEBATCHCONTROLREPORTS = Me.CREATEBATCHCONTROLREPORTS.Get(context)
            End If

        End Sub

    End Class

    ''' <summary>
    ''' Combined activity for the second variant; it repeats the Form2 load call and the six-field
    ''' assign logic, so edits to CommitMultipleBatchesPreprocessEditForm2Load or
    ''' CommitMultipleBatchesPreprocessEditForm2AssignValues must be made here too.
    ''' </summary>
    <Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesPreprocessEditForm2")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2
        Inherits EditForm(Of CommitMultipleBatchesPreprocessEditForm2Data)
        '
        ' Fields
        '
        Public Property COMMITEDIT As System.Activities.InArgument(Of CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES)

        Public Property SELECTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property CREATEOUTPUTSELECTION As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEEXCEPTIONBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property PURGEBATCHES As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        Public Property CREATEBATCHCONTROLREPORTS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' As in the standalone assign activity, an argument without an expression leaves its field
        ''' unchanged, and a bound one overwrites it even when the value is Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesPreprocessEditForm2Data)

            ' COMMITEDIT is copied only when bound, which lets a workflow change the other
            ' parameters without touching the edit values already on fd.
            If COMMITEDIT.Expression IsNot Nothing Then
                fd.COMMITEDIT = Me.COMMITEDIT.Get(context)
            End If

            If SELECTIONID.Expression IsNot Nothing Then
                fd.SELECTIONID = Me.SELECTIONID.Get(context)
            End If

            If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then
                fd.CREATEOUTPUTSELECTION = Me.CREATEOUTPUTSELECTION.Get(context)
            End If

            If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then
                fd.CREATEEXCEPTIONBATCHES = Me.CREATEEXCEPTIONBATCHES.Get(context)
            End If

            If PURGEBATCHES.Expression IsNot Nothing Then
                fd.PURGEBATCHES = Me.PURGEBATCHES.Get(context)
            End If

            If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then
                fd.CREATEBATCHCONTROLREPORTS = Me.CREATEBATCHCONTROLREPORTS.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Loads through the Form2 client class with the record id passed through unchanged; the
        ''' context is not consulted.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CommitMultipleBatchesPreprocessEditForm2Data

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesPreprocessEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Kept identical to the catalog strings of CommitMultipleBatchesPreprocessEditForm2Save
        ''' and CommitMultipleBatchesPreprocessEditForm2Load, so all three entries for this variant
        ''' describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Commit Multiple Batches Preprocess Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Commit Multiple Batches Process"
            End Get
        End Property

    End Class

End Namespace
#End If
