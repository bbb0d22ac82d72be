' Workflow activity that edits one batch record's commit parameters. It loads a
' BatchCommitProcessParameterEditForm5Data for a record ID through the generated web API client,
' then copies values from any bound workflow arguments onto that data object. The twelve
' InArgument properties mirror fields of the data class one to one. The three catalog properties
' give the fixed name, description and record type that identify the form. Loading and assignment
' are separate overrides, and both are invoked from the inherited EditForm.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace EditForms.Batch
''' <summary>
''' This form is for editing batch commit process parameters.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm5")> _
Public NotInheritable Class BatchCommitProcessParameterEditForm5
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of BatchCommitProcessParameterEditForm5Data)

    ''' <summary>
    ''' The Boolean flags are Nullable, so a bound expression can supply Nothing as well as True or
    ''' False. Each property name matches the data field it is copied into in
    ''' AssignValuesToFormData.
    ''' </summary>
    Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property OUTPUTIDSETNAME As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
    Public Property PURGEBATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property CREATECONTROLREPORT As InArgument(Of System.Nullable(Of Boolean))
    Public Property VALIDATEBATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property CHECKFORDUPLICATERECORDS As InArgument(Of System.Nullable(Of Boolean))
    Public Property TOTALSMATCH As InArgument(Of System.Nullable(Of Boolean))
    Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of Boolean))
    Public Property USENUMBERINGSCHEME As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copies an argument into fd only when that argument has an expression bound. An unbound
    ''' argument leaves fd's existing value untouched, while a bound expression that evaluates to
    ''' Nothing writes Nothing. For example, binding only PURGEBATCH to True changes just
    ''' fd.PURGEBATCH and leaves the other eleven fields as they were. Every argument property must
    ''' itself be non-null, because its Expression is read without a check.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchCommitProcessParameterEditForm5Data)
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
        If PURGEBATCH.Expression IsNot Nothing Then
            fd.PURGEBATCH = PURGEBATCH.Get(context)
        End If
        If CREATECONTROLREPORT.Expression IsNot Nothing Then
            fd.CREATECONTROLREPORT = CREATECONTROLREPORT.Get(context)
        End If
        If VALIDATEBATCH.Expression IsNot Nothing Then
            fd.VALIDATEBATCH = VALIDATEBATCH.Get(context)
        End If
        If CHECKFORDUPLICATERECORDS.Expression IsNot Nothing Then
            fd.CHECKFORDUPLICATERECORDS = CHECKFORDUPLICATERECORDS.Get(context)
        End If
        If TOTALSMATCH.Expression IsNot Nothing Then
            fd.TOTALSMATCH = TOTALSMATCH.Get(context)
        End If
        If OVERRIDEBATCHNUMBER.Expression IsNot Nothing Then
            fd.OVERRIDEBATCHNUMBER = OVERRIDEBATCHNUMBER.Get(context)
        End If
        If USENUMBERINGSCHEME.Expression IsNot Nothing Then
            fd.USENUMBERINGSCHEME = USENUMBERINGSCHEME.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Fetches the form data for recordId by passing the given provider to the client's static
    ''' LoadData; context is not used here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditForm5Data
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm5.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These are fixed identifying strings for this form, and the record type ties it to Batch
    ''' records.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Batch Commit Process Parameter Edit Form 5"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is for editing batch commit process parameters."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Batch"
        End Get
    End Property

End Class

End Namespace
