' Four workflow activities built around the same BatchCommitResumeProcessParameterEditFormData,
' for a partially committed batch. The full edit form both loads the data through the web API
' client and copies bound arguments onto it. The Load, Assign Values and Save classes each cover
' one step on its own. All four are typed on the same data class, so an object produced by one
' fits the others. Their argument set has eight members and lacks the purge, validate,
' duplicate-check and totals-match flags of the non-resume form.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace EditForms.Batch
''' <summary>
''' This form is for editing batch commit process parameters for a partially committed batch.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitResumeProcessParameterEditForm")> _
Public NotInheritable Class BatchCommitResumeProcessParameterEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of BatchCommitResumeProcessParameterEditFormData)

    ''' <summary>
    ''' The Nullable Boolean flags let a bound expression supply Nothing. The names must match the
    ''' data-class fields that AssignValuesToFormData writes.
    ''' </summary>
    Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property OUTPUTIDSETNAME As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
    Public Property CREATECONTROLREPORT As InArgument(Of System.Nullable(Of Boolean))
    Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of Boolean))
    Public Property USENUMBERINGSCHEME As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' A field is overwritten only when its argument has an expression. Unbound arguments keep
    ''' whatever value fd already holds, and a bound expression returning Nothing clears the field.
    ''' For example, binding only EXCEPTIONBATCHNAME leaves the seven other fields unchanged. Each
    ''' argument property must be non-null, since its Expression is read directly.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchCommitResumeProcessParameterEditFormData)
        If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
            fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
        End If
        If OUTPUTIDSETNAME.Expression IsNot Nothing Then
            fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
        End If
        If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
            fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
        End If
        If CREATEEXCEPTIONBATCH.Expression IsNot Nothing Then
            fd.CREATEEXCEPTIONBATCH = CREATEEXCEPTIONBATCH.Get(context)
        End If
        If EXCEPTIONBATCHNAME.Expression IsNot Nothing Then
            fd.EXCEPTIONBATCHNAME = EXCEPTIONBATCHNAME.Get(context)
        End If
        If CREATECONTROLREPORT.Expression IsNot Nothing Then
            fd.CREATECONTROLREPORT = CREATECONTROLREPORT.Get(context)
        End If
        If OVERRIDEBATCHNUMBER.Expression IsNot Nothing Then
            fd.OVERRIDEBATCHNUMBER = OVERRIDEBATCHNUMBER.Get(context)
        End If
        If USENUMBERINGSCHEME.Expression IsNot Nothing Then
            fd.USENUMBERINGSCHEME = USENUMBERINGSCHEME.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the client's static LoadData for recordId, so this class and the Load class
    ''' below obtain data the same way for the same record.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchCommitResumeProcessParameterEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitResumeProcessParameterEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' The name, description and record type are the same strings used by the Load and Save
    ''' classes, so all three describe one catalog form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Commit Resume Process Parameter Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing batch commit process parameters for a partially committed batch."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Batch"
        End Get
    End Property

End Class

''' <summary>
''' This form is for editing batch commit process parameters for a partially committed batch.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitResumeProcessParameterEditForm (Load)")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>
Public NotInheritable Class BatchCommitResumeProcessParameterEditFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of BatchCommitResumeProcessParameterEditFormData)

    ''' <summary>
    ''' This class only loads data: it declares no arguments and has no assignment step. It uses the
    ''' same client call as the full edit form.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchCommitResumeProcessParameterEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitResumeProcessParameterEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Commit Resume Process Parameter Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing batch commit process parameters for a partially committed batch."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Batch"
        End Get
    End Property

End Class

''' <summary>
''' This form is for editing batch commit process parameters for a partially committed batch.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchCommitResumeProcessParameterEditForm (Assign Values)")>
Public NotInheritable Class BatchCommitResumeProcessParameterEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of BatchCommitResumeProcessParameterEditFormData)

    ''' <summary>
    ''' Mirrors the full edit form's eight arguments, so values can be applied to data obtained
    ''' elsewhere, such as from the Load activity.
    ''' </summary>
    Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property OUTPUTIDSETNAME As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
    Public Property CREATECONTROLREPORT As InArgument(Of System.Nullable(Of Boolean))
    Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of Boolean))
    Public Property USENUMBERINGSCHEME As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Follows the same rules as the full form's assignment: only arguments with a bound expression
    ''' are copied. Adding a field therefore means adding both the property and its guarded copy
    ''' here and in the full form, to keep the two in step.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchCommitResumeProcessParameterEditFormData)
        If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
            fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
        End If
        If OUTPUTIDSETNAME.Expression IsNot Nothing Then
            fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
        End If
        If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
            fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
        End If
        If CREATEEXCEPTIONBATCH.Expression IsNot Nothing Then
            fd.CREATEEXCEPTIONBATCH = CREATEEXCEPTIONBATCH.Get(context)
        End If
        If EXCEPTIONBATCHNAME.Expression IsNot Nothing Then
            fd.EXCEPTIONBATCHNAME = EXCEPTIONBATCHNAME.Get(context)
        End If
        If CREATECONTROLREPORT.Expression IsNot Nothing Then
            fd.CREATECONTROLREPORT = CREATECONTROLREPORT.Get(context)
        End If
        If OVERRIDEBATCHNUMBER.Expression IsNot Nothing Then
            fd.OVERRIDEBATCHNUMBER = OVERRIDEBATCHNUMBER.Get(context)
        End If
        If USENUMBERINGSCHEME.Expression IsNot Nothing Then
            fd.USENUMBERINGSCHEME = USENUMBERINGSCHEME.Get(context)
        End If
    End Sub
End Class

''' <summary>
''' This form is for editing batch commit process parameters for a partially committed batch.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitResumeProcessParameterEditForm (Save)")>
Public NotInheritable Class BatchCommitResumeProcessParameterEditFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of BatchCommitResumeProcessParameterEditFormData)

    ''' <summary>
    ''' Save adds no arguments or logic of its own. It only supplies the catalog identity strings,
    ''' which equal those of the full and Load classes.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Commit Resume Process Parameter Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing batch commit process parameters for a partially committed batch."
        End Get
    End Property

    ''' <summary>
    ''' Batch is the record type reported by each of the three classes here that override
    ''' CatalogSpecRecordType.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Batch"
        End Get
    End Property

End Class
End Namespace
