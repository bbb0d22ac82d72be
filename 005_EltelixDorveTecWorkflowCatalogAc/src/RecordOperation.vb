Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

''' <summary>
''' Record operation activity base.
''' </summary>
Public MustInherit Class RecordOperation
    Inherits CodeActivity

    ''' <summary>
    ''' Overridable so a subclass can change how the operation runs while Execute still handles
    ''' timing. The default runs RecordOperationId against the bound RecordId value.
    ''' </summary>
    Protected Overridable Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        Dim recordIdValue As String = RecordId.Get(context)

        RecordOpServices.ExecuteOperation(provider, RecordOperationId, recordIdValue)
    End Sub

    ''' <summary>
    ''' Execute the activity
    ''' </summary>
    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)
        ' The provider is fetched before the start timestamp, so the extension lookup is not part
        ' of the recorded duration.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        Dim dtStartTimeStamp As DateTime = Now
        ' If this throws, the exception propagates and no timing record is emitted for the
        ' attempt.
        ExecuteRecordOperation(context, provider)
        Dim dtEndTimeStamp As DateTime = Now

        ' No row count is passed here, unlike SearchListLoad.
        WebApiUtility.EmitTimingTrackingRecord(context, dtStartTimeStamp, dtEndTimeStamp, Me)
    End Sub

#Region "Metadata"
    ''' <summary>
    ''' Override to implement catalog metadata specification.
    ''' </summary>
    Public MustOverride ReadOnly Property CatalogSpecName() As String
    ''' <summary>
    ''' Override to implement catalog metadata specification.
    ''' </summary>
    Public MustOverride ReadOnly Property CatalogSpecDescription() As String

    ''' <summary>
    ''' Override to implement catalog metadata specification.
    ''' </summary>
    Public MustOverride ReadOnly Property RecordOperationId() As Guid

#End Region

#Region "Record Id"
    Private _RecordId As InArgument(Of String)
    ''' <summary>
    ''' Record id to execute the record operation on.
    ''' </summary>
    Public Property RecordId() As InArgument(Of String)
        Get
            Return _RecordId
        End Get
        Set(ByVal value As InArgument(Of String))
            _RecordId = value
        End Set
    End Property
#End Region

End Class
