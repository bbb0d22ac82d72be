' Defines a workflow activity that edits a batch's properties by filling a
' BatchPropertiesEditDataFormData object. Six InArgument properties carry optional new values for
' the batch number, description, owner, projected counts and totals, and the auto-save flag.
' AssignValuesToFormData copies into the form data only the arguments that have an expression
' bound. ExecuteDataFormLoad obtains the form data for a record id from the web API client. The
' catalog properties return fixed text naming the form, describing it and giving its record type.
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
' <docgroup Batch Properties Edit Data Form>
' <doc>
' <summary>
' Edits the properties for a batch.
' </summary>
' <remarks>
' This dataform is used to edit batch properties.
' </remarks>
' </doc>
' <hidden>
' <RecordType>Batch</RecordType>
' </hidden>
'-----------------------------------------------------------------------------
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchPropertiesEditDataForm")> _
Public NotInheritable Class BatchPropertiesEditDataForm
    Inherits EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData)

    ''' <summary>
    ''' Batch Number
    ''' </summary>
    Public Property BATCHNUMBER() As InArgument(Of String)

    ''' <summary>
    ''' Description
    ''' </summary>
    Public Property DESCRIPTION() As InArgument(Of String)

    ''' <summary>
    ''' Owner
    ''' </summary>
    Public Property OWNERID() As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Projected Number of Records
    ''' </summary>
    Public Property PROJECTEDNUMBEROFRECORDS() As InArgument(Of Nullable(Of Integer))

    ''' <summary>
    ''' Projected Total
    ''' </summary>
    Public Property PROJECTEDTOTALAMOUNT() As InArgument(Of Nullable(Of Decimal))

    ''' <summary>
    ''' Auto Save on Row Change
    ''' </summary>
    Public Property AUTOSAVEONROWCHANGE() As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Each argument is copied into fd only when it has an expression bound; an unbound argument
    ''' skips its field, so fd keeps whatever it already held there. For example, with only
    ''' DESCRIPTION and OWNERID bound, just those two fields change, while BATCHNUMBER, the
    ''' projected values and AUTOSAVEONROWCHANGE stay as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData)
        Dim a As System.Activities.Activity

        a = Me.BATCHNUMBER.Expression
        If a IsNot Nothing Then
            ' A bound expression that evaluates to Nothing still overwrites the field, so a bound
            ' argument can clear a value as well as set one.
            fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
        End If

        a = Me.DESCRIPTION.Expression
        If a IsNot Nothing Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If

        a = Me.OWNERID.Expression
        If a IsNot Nothing Then
            fd.OWNERID = Me.OWNERID.Get(context)
        End If

        a = Me.PROJECTEDNUMBEROFRECORDS.Expression
        If a IsNot Nothing Then
            fd.PROJECTEDNUMBEROFRECORDS = Me.PROJECTEDNUMBEROFRECORDS.Get(context)
        End If

        a = Me.PROJECTEDTOTALAMOUNT.Expression
        If a IsNot Nothing Then
            fd.PROJECTEDTOTALAMOUNT = Me.PROJECTEDTOTALAMOUNT.Get(context)
        End If

        a = Me.AUTOSAVEONROWCHANGE.Expression
        If a IsNot Nothing Then
            fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Gets the form data for recordId by passing provider and recordId straight to the web API
    ''' client's LoadData and returning its result unchanged.
    ''' </summary>
    Protected Overloads Overrides Function ExecuteDataFormLoad( _
        ByVal context As atv.CodeActivityContext _
        , ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String _
    ) As WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData
        Return WebApiClient.EditForms.Batch.BatchPropertiesEditDataForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' The three catalog properties are constants matching the header's summary and record type;
    ''' they depend on no argument or loaded value.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Properties Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits the properties for a batch."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class

End Namespace
