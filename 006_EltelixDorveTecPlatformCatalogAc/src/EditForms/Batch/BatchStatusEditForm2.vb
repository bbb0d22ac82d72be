' Provides four workflow activities built on BatchStatusEditForm2Data, following the same pattern
' as the BatchStatusEditForm activities. They differ in data type, LoadData source and catalog
' name and description, while the record type stays Batch. The Save class relies entirely on
' EditFormSave apart from its catalog text, and the Load class fetches data for a record id. The
' AssignValues class and the combined BatchStatusEditForm2 class copy the owner, the next workflow
' task and the comments into the form data when those arguments are bound.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports atv = System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports webApiClient = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms
Imports webApiClientBatchDesign = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports System.ComponentModel

Namespace EditForms.Batch
'-----------------------------------------------------------------------------
' <docgroup Batch Status Edit Form 2>
' <doc>
' <summary>
' Edit dataform to update batch status.
' </summary>
' <remarks>
' This dataform(2) is used to edit batch status.
' </remarks>
' </doc>
' <hidden>
' <RecordType>Batch</RecordType>
' </hidden>
'-----------------------------------------------------------------------------
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchStatusEditForm2 (Save)")> _
Public NotInheritable Class BatchStatusEditForm2Save
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)

    ''' <summary>
    ''' Save behavior comes wholly from the EditFormSave base; this class supplies only the catalog
    ''' strings, which it shares with BatchStatusEditForm2Load and BatchStatusEditForm2.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform to update batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

''' <summary>
''' This activity loads a dataform as specified in the Edit Batch Status (2) dataform template (Eltelix.DorveTec.Platform.Batch.EditForms.1.BatchStatusEditForm2).
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchStatusEditForm2 (Load)")> _
Public NotInheritable Class BatchStatusEditForm2Load
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)

    ''' <summary>
    ''' Returns whatever the web API client's BatchStatusEditForm2.LoadData gives for provider and
    ''' recordId; nothing is changed or added here.
    ''' </summary>
    Protected Overloads Overrides _
        Function ExecuteDataFormLoad( _
            ByVal context As atv.CodeActivityContext _
            , ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String _
        ) As WebApiClient.EditForms.Batch.BatchStatusEditForm2Data
        Return WebApiClient.EditForms.Batch.BatchStatusEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform to update batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

''' <summary>
''' This activity assigns values to a BatchStatusEditForm2Data object based on the dataform template (Eltelix.DorveTec.Platform.Batch.EditForms.1.BatchStatusEditForm2).
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchStatusEditForm2 (Assign Values)")> _
Public NotInheritable Class BatchStatusEditForm2AssignValues
    Inherits FormDataAssignValues(Of WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)

    ''' <summary>
    ''' The arguments and the copy logic match BatchStatusEditForm2 field for field, so either
    ''' activity can be used to set these values with the same result.
    ''' </summary>
    Public Property OWNERID() As InArgument(Of Nullable(Of System.Guid))

    Public Property NEXTBATCHWORKFLOWTASKID() As InArgument(Of Nullable(Of System.Guid))

    Public Property COMMENTS() As InArgument(Of String)

    ''' <summary>
    ''' Only arguments with a bound expression reach fd. For example, if OWNERID and COMMENTS are
    ''' bound but NEXTBATCHWORKFLOWTASKID is not, the next-task field keeps its earlier value while
    ''' the other two are replaced.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)
        Dim a As System.Activities.Activity

        a = Me.OWNERID.Expression
        If a IsNot Nothing Then
            ' A bound expression that evaluates to Nothing writes Nothing, so binding is the way
            ' to clear a field.
            fd.OWNERID = Me.OWNERID.Get(context)
        End If

        a = Me.NEXTBATCHWORKFLOWTASKID.Expression
        If a IsNot Nothing Then
            fd.NEXTBATCHWORKFLOWTASKID = Me.NEXTBATCHWORKFLOWTASKID.Get(context)
        End If

        a = Me.COMMENTS.Expression
        If a IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

    End Sub
End Class

''' <summary>
''' Single activity that both loads BatchStatusEditForm2Data and assigns its bound arguments,
''' equivalent to combining the separate Load and AssignValues classes above.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchStatusEditForm2")> _
Public NotInheritable Class BatchStatusEditForm2
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)

    ''' <summary>
    ''' Owner
    ''' </summary>
    Public Property OWNERID() As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Next Batch Step Due For Batch
    ''' </summary>
    Public Property NEXTBATCHWORKFLOWTASKID() As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Comments
    ''' </summary>
    Public Property COMMENTS() As InArgument(Of String)

    ''' <summary>
    ''' Unbound arguments are skipped and bound ones overwrite, including with Nothing, in the same
    ''' way as BatchStatusEditForm2AssignValues.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Batch.BatchStatusEditForm2Data)
        Dim a As System.Activities.Activity

        a = Me.OWNERID.Expression
        If a IsNot Nothing Then
            fd.OWNERID = Me.OWNERID.Get(context)
        End If

        a = Me.NEXTBATCHWORKFLOWTASKID.Expression
        If a IsNot Nothing Then
            fd.NEXTBATCHWORKFLOWTASKID = Me.NEXTBATCHWORKFLOWTASKID.Get(context)
        End If

        a = Me.COMMENTS.Expression
        If a IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

    End Sub

    Protected Overloads Overrides Function ExecuteDataFormLoad( _
        ByVal context As atv.CodeActivityContext _
        , ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String _
    ) As WebApiClient.EditForms.Batch.BatchStatusEditForm2Data
        ' Shares its LoadData call with BatchStatusEditForm2Load, passing provider and recordId
        ' through untouched.
        Return WebApiClient.EditForms.Batch.BatchStatusEditForm2.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These are the same fixed catalog values as the Save and Load classes in this file; the name
    ''' and description carry the 2 suffix that separates them from BatchStatusEditForm.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform to update batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property

End Class

End Namespace
