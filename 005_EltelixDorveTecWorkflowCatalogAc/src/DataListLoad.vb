Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

''' <summary>
''' Activity used to load a DataList object from the database.
''' One instance of this activity is expected for each DataList
''' defined in DorveTecWeb;  it allows a Workflow definition to gather
''' a list of rows (TListRows) from a DataList.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class DataListLoad(Of TListRow) : Inherits CodeActivity(Of TListRow())

#Region "Protected Functions"

    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Subclasses may return Nothing; Execute then records a row count of zero and returns
    ''' Nothing as the Result.
    ''' </summary>
    Protected MustOverride Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As TListRow()

#End Region

#Region "Override Functions"

    ''' <summary>
    ''' Method called when the activity is triggered.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Execute(ByVal context As CodeActivityContext) As TListRow()

        ' Get the web service provider.
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)

        ' Timing brackets only GetDataListRows, so the record measures the list fetch and not
        ' the provider lookup.
        Dim startTime As DateTime = Now()
        ' Get the data list rows.
        Dim listRows() As TListRow = Me.GetDataListRows(provider, context)
        Dim finishTime As DateTime = Now()

        ' Record the dataList row count.  This can be helpful in troubleshooting resource hogs or extremely long timings.
        Dim rowCount As Integer
        ' A Nothing result leaves rowCount at 0 instead of throwing on Length.
        If listRows IsNot Nothing Then rowCount = listRows.Length

        ' Emit timing record.
        WebApiUtility.EmitTimingTrackingRecord(context, startTime, finishTime, Me, rowCount)

        Return listRows
    End Function

#Region "ICatalogActivity Member"

    ''' <summary>
    ''' There is no record type property here, only a context record type; all three default to
    ''' empty strings.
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

    Public Overridable ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region

#End Region

End Class
