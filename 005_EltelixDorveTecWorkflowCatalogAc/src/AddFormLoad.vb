Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to get Add form data.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class AddFormLoad(Of T As AddFormData) : Inherits CodeActivity(Of T)

#Region "Properties"

    ''' <summary>
    ''' ContextRecordId property.
    ''' </summary>
    Private _ContextRecordId As InArgument(Of String)
    ''' <summary>
    ''' Not marked RequiredArgument, but Execute reads it with no null check, so it must be
    ''' bound before the activity runs.
    ''' </summary>
    Public Property ContextRecordId() As InArgument(Of String)
        Get
            Return _ContextRecordId
        End Get
        Set(ByVal value As InArgument(Of String))
            _ContextRecordId = value
        End Set
    End Property

#End Region

#Region "Protected Functions"

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        MyBase.New()
    End Sub

    Protected MustOverride Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As T

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As T
        Dim contextId As String
        Dim formData As T

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Get the contextRecordId.
        contextId = ContextRecordId.Get(context)

        ' Timing brackets only the form load, so the tracking record measures the web service
        ' call and not the provider lookup.
        Dim startTime As DateTime = Now()
        ' Execute the data form load.
        formData = ExecuteDataFormLoad(context, provider, contextId)

        ' If the load throws, this line is not reached, no timing record is emitted and the
        ' exception goes to the workflow.
        Dim finishTime As DateTime = Now()
        ' Emit timing record.
        WebApiUtility.EmitTimingTrackingRecord(context, startTime, finishTime, Me)

        ' The loaded form data becomes the activity's Result; nothing is saved here.
        Return formData
    End Function

#Region "ICatalogActivity Member"

    ''' <summary>
    ''' Empty strings are the defaults for every catalog spec property; subclasses override the
    ''' ones they need.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecName() As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property CatalogSpecDescription() As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region

#End Region

End Class
