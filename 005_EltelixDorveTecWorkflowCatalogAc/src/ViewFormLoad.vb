Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

''' <summary>
''' View form load workflow activity
''' </summary>
Public MustInherit Class ViewFormLoad(Of T As ViewFormData)
    Inherits CodeActivity(Of T)


    ''' <summary>
    ''' Implemented by subclass to execute the data form load.
    ''' </summary>
    ''' <param name="context">Activity context.</param>
    ''' <param name="provider">Web API provider.</param>
    ''' <param name="recordId">RecordId.</param>
    ''' <returns>The form load information.</returns>
    Protected MustOverride Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As T

#Region "RecordId"

    ''' <summary>
    ''' Record id to load.
    ''' </summary>
    Public Property RecordId() As InArgument(Of String)


#End Region

    ''' <summary>
    ''' Execute the activity.
    ''' </summary>
    Protected Overrides Function Execute(context As CodeActivityContext) As T
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)
        ' Read before the start timestamp, so argument evaluation is not part of the timing.
        Dim recordIdValue As String = Me.RecordId.Get(context)

        Dim dtStartTimeStamp As DateTime = Now
        ' Only the subclass load is timed. If it throws, no timing record is emitted and the
        ' exception propagates.
        Dim result As T = ExecuteDataFormLoad(context, provider, recordIdValue)
        Dim dtEndTimeStamp As DateTime = Now

        ' Emitted before returning, so the tracking record exists by the time a following activity
        ' sees the result.
        WebApiUtility.EmitTimingTrackingRecord(context, dtStartTimeStamp, dtEndTimeStamp, Me)
        Return result

    End Function

#Region "Metadata"

    ''' <summary>
    ''' Name of the activity spec as defined in the catalog metadata.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecName() As String
        Get
            ' These empty defaults are meant to be overridden with the catalog spec values.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Description of the activity spec as defined in the catalog metadata.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecDescription() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The name of the record type this view is for.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region
End Class
