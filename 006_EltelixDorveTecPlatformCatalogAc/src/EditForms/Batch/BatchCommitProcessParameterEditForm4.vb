' Workflow activities that move batch commit process parameter edit-form data between a workflow
' and the catalog Web API client. For form 4, one activity both loads the record through the
' client and overlays values from workflow arguments. Form 5 spreads the same work over three
' activities: one loads, one overlays arguments onto the form data, and one saves. The save
' activity only supplies catalog metadata. Each activity reports a fixed catalog name, description
' and record type, and all of them use "Batch" as the record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

    ''' 
    ''' <summary>
    ''' This form is for editing batch commit process parameters.
    ''' </summary>
    ''' 
    <System.ComponentModel.Designer(GetType(EditFormDesigner)),
           System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
           ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
  "BatchCommitProcessParameterEditForm4")>
    Public NotInheritable Class BatchCommitProcessParameterEditForm4
        Inherits EditForm(Of BatchCommitProcessParameterEditForm4Data)
        ''' <summary>
        ''' Ten workflow inputs, one for each overridable form field. The flag arguments are
        ''' Nullable(Of Boolean), so a bound expression can pass Nothing as well as True or False.
        ''' </summary>
        Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The string arguments carry names. Nothing here checks their length or content.
        ''' </summary>
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
        Public Property CREATEEXCEPTIONBATCH As InArgument(Of System.Nullable(Of Boolean))
        Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
        Public Property PURGEBATCH As InArgument(Of System.Nullable(Of Boolean))
        Public Property CREATECONTROLREPORT As InArgument(Of System.Nullable(Of Boolean))
        Public Property VALIDATEBATCH As InArgument(Of System.Nullable(Of Boolean))
        Public Property CHECKFORDUPLICATERECORDS As InArgument(Of System.Nullable(Of Boolean))
        Public Property TOTALSMATCH As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Copies the bound workflow arguments onto the form data object fd and returns nothing,
        ''' because it mutates fd in place. Each property must hold an InArgument instance, because
        ''' its Expression is read without a null check.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchCommitProcessParameterEditForm4Data)
            ' The Expression test tells an unbound argument apart from one bound to Nothing. If
            ' only PURGEBATCH is bound to True, fd.PURGEBATCH becomes True and the other nine
            ' fields keep their current values.
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
                ' Get evaluates the bound expression in the current activity context, so the value
                ' is read at run time, not at design time.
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
            ' This is the last of the ten guarded copies. Their order does not matter, because
            ' each one writes a different field of fd.
            If TOTALSMATCH.Expression IsNot Nothing Then
                fd.TOTALSMATCH = TOTALSMATCH.Get(context)
            End If
        End Sub
        ''' <summary>
        ''' Gets the form data for recordId by calling the client library through the given
        ''' provider, so no data access happens in this class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchCommitProcessParameterEditForm4Data
            ' The full Global path is needed because this activity class has the same simple name
            ' as the client class. An unqualified name would resolve to the enclosing activity
            ' class, which has no LoadData.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The name and description below are fixed strings that identify this activity in the
        ''' catalog. They do not depend on any form data.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Commit Process Parameter Edit Form 4"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing batch commit process parameters."
            End Get
        End Property
        ''' <summary>
        ''' All four activities in this namespace return "Batch" as the record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

    ''' 
    ''' <summary>
    ''' This form is for editing batch commit process parameters.
    ''' </summary>
    ''' 
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
       System.ComponentModel.Designer(GetType(EditFormSaveDesigner)),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm5 (Save)")>
    Public NotInheritable Class BatchCommitProcessParameterEditForm5Save
        Inherits EditFormSave(Of BatchCommitProcessParameterEditForm5Data)
        ''' <summary>
        ''' The save activity adds no inputs and no overrides beyond this metadata, so any save
        ''' behavior comes entirely from the EditFormSave base type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The form 5 activities share this name. The "(Save)", "(Load)" and "(Assign
                ' Values)" suffixes appear only in their toolbox attributes.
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

    ''' 
    ''' <summary>
    ''' This form is for editing batch commit process parameters.
    ''' </summary>
    ''' 
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner)),
           System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
          ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitProcessParameterEditForm5 (Load)")>
    Public NotInheritable Class BatchCommitProcessParameterEditForm5Load
        Inherits EditFormLoad(Of BatchCommitProcessParameterEditForm5Data)
        ''' <summary>
        ''' Form 5 loading sits in its own activity, unlike form 4, where loading and value
        ''' assignment share one class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchCommitProcessParameterEditForm5Data
            ' As in form 4, the full Global path keeps the reference from resolving to a local
            ' type of the same simple name.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm5.LoadData(provider, recordId)
        End Function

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

    ''' 
    ''' <summary>
    ''' This form is for editing batch commit process parameters.
    ''' </summary>
    ''' 
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
           ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchCommitProcessParameterEditForm5 (Assign Values)")>
    Public NotInheritable Class BatchCommitProcessParameterEditForm5AssignValues
        Inherits FormDataAssignValues(Of BatchCommitProcessParameterEditForm5Data)
        ''' <summary>
        ''' These are the same ten inputs as form 4, plus two more below, and they are applied to
        ''' form 5 data.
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
        ''' <summary>
        ''' These two flags exist only on form 5. They are copied under the same guard as the rest.
        ''' </summary>
        Public Property OVERRIDEBATCHNUMBER As InArgument(Of System.Nullable(Of Boolean))
        Public Property USENUMBERINGSCHEME As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Works like the form 4 method but covers twelve fields. Only arguments with a bound
        ''' expression overwrite fd, and fields left unbound keep whatever the data object already
        ''' held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchCommitProcessParameterEditForm5Data)
            ' When a bound expression evaluates to Nothing, Nothing is written to the field. When
            ' no expression is bound, nothing is written.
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
            ' For example, if OVERRIDEBATCHNUMBER is bound to False and USENUMBERINGSCHEME is left
            ' unbound, only fd.OVERRIDEBATCHNUMBER changes.
            If OVERRIDEBATCHNUMBER.Expression IsNot Nothing Then
                fd.OVERRIDEBATCHNUMBER = OVERRIDEBATCHNUMBER.Get(context)
            End If
            If USENUMBERINGSCHEME.Expression IsNot Nothing Then
                fd.USENUMBERINGSCHEME = USENUMBERINGSCHEME.Get(context)
            End If
        End Sub
    End Class

End Namespace
