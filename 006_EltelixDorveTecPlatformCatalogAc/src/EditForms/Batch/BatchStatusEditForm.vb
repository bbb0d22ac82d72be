' Provides four workflow activities built on BatchStatusEditFormData, which is used to change a
' batch's owner, its next workflow task and its comments. BatchStatusEditFormSave adds only
' catalog text and takes its saving behavior from EditFormSave. BatchStatusEditFormLoad fetches
' the data for a record id through the web API client. BatchStatusEditFormAssignValues copies
' bound arguments into existing form data. BatchStatusEditForm combines the load and assign steps
' in one activity, with the same arguments and copy rule as the separate classes. The Save, Load
' and combined classes all report the same catalog name, description and record type.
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
' <docgroup Batch Status Edit Form>
' <doc>
' <summary>
' Edit dataform for a given batch status.
' </summary>
' <remarks>
' This dataform is used to edit a batch status.
' </remarks>
' </doc>
' <hidden>
' <RecordType>Batch</RecordType>
' </hidden>
'-----------------------------------------------------------------------------
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchStatusEditForm (Save)")> _
Public NotInheritable Class BatchStatusEditFormSave
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditFormData)

    ''' <summary>
    ''' These constants are the class's only members, so every save step comes from the EditFormSave
    ''' base for BatchStatusEditFormData. The same three strings appear on the Load class and on
    ''' BatchStatusEditForm below.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform for a given batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

''' <summary>
''' This activity loads a dataform as specified in the Edit Batch Status dataform template (Eltelix.DorveTec.Platform.Batch.EditForms.1.BatchStatusEditForm).
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchStatusEditForm (Load)")> _
Public NotInheritable Class BatchStatusEditFormLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditFormData)

    ''' <summary>
    ''' Loads the status form data for recordId by handing provider and recordId unchanged to the
    ''' web API client's LoadData.
    ''' </summary>
    Protected Overloads Overrides _
        Function ExecuteDataFormLoad( _
            ByVal context As atv.CodeActivityContext _
            , ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String _
        ) As WebApiClient.EditForms.Batch.BatchStatusEditFormData
        Return WebApiClient.EditForms.Batch.BatchStatusEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform for a given batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

''' <summary>
''' This activity assigns values to a BatchStatusEditFormData object based on the dataform template (Eltelix.DorveTec.Platform.Batch.EditForms.1.BatchStatusEditForm).
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchStatusEditForm (Assign Values)")> _
Public NotInheritable Class BatchStatusEditFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.EditForms.Batch.BatchStatusEditFormData)

    ''' <summary>
    ''' These three arguments mirror the ones on BatchStatusEditForm, and the copy logic below
    ''' matches it field for field. An assignment made here therefore has the same effect as one
    ''' made through that class.
    ''' </summary>
    Public Property OWNERID() As InArgument(Of Nullable(Of System.Guid))

    Public Property NEXTBATCHWORKFLOWTASKID() As InArgument(Of Nullable(Of System.Guid))

    Public Property COMMENTS() As InArgument(Of String)

    ''' <summary>
    ''' A field of fd is overwritten only when its argument has an expression. For example, binding
    ''' COMMENTS alone leaves OWNERID and NEXTBATCHWORKFLOWTASKID exactly as fd already held them.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Batch.BatchStatusEditFormData)
        Dim a As System.Activities.Activity

        a = Me.OWNERID.Expression
        If a IsNot Nothing Then
            ' A bound expression that yields Nothing clears the owner instead of skipping it.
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
''' Joins loading and value assignment for the same form data in a single activity, reusing the
''' argument set of the standalone assign activity.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchStatusEditForm")> _
Public NotInheritable Class BatchStatusEditForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchStatusEditFormData)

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
    ''' The rule is the same as in BatchStatusEditFormAssignValues: unbound arguments leave their
    ''' fields untouched, and bound ones overwrite them, even with Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Batch.BatchStatusEditFormData)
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
    ) As WebApiClient.EditForms.Batch.BatchStatusEditFormData
        ' Uses the same LoadData call as BatchStatusEditFormLoad, with provider and recordId
        ' passed through as given.
        Return WebApiClient.EditForms.Batch.BatchStatusEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These constants are identical to those on the Save and Load classes in this file, so all
    ''' three activities share one catalog identity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Status Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform for a given batch status."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

End Namespace
