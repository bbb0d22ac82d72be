Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' Search list load activity base.
''' </summary>
Public MustInherit Class SearchListLoad
    Inherits CodeActivity(Of String())

    ''' <summary>
    ''' May return Nothing. Execute then reports zero rows and passes Nothing through as the result.
    ''' </summary>
    Protected MustOverride Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As String()

    ''' <summary>
    ''' Execute the workflow activity.
    ''' </summary>
    Protected Overrides Function Execute(context As CodeActivityContext) As String()
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)


        ' Stays 0 when no array comes back, so the tracking record still gets a valid count.
        Dim iRowCount As Integer
        Dim dtEndTimeStamp As DateTime
        ' Only the subclass search is timed, not the provider lookup above.
        Dim dtStartTimeStamp As DateTime = Now
        Dim strFoundRowIds As String() = GetSearchListRows(provider, context)
        dtEndTimeStamp = Now


        If strFoundRowIds IsNot Nothing Then
            iRowCount = strFoundRowIds.Length
        End If

        ' The count is the number of ids returned. For example, three found ids give a row count
        ' of 3.
        WebApiUtility.EmitTimingTrackingRecord(context, dtStartTimeStamp, dtEndTimeStamp, Me, iRowCount)

        ' A Nothing result is not replaced by an empty array.
        Return strFoundRowIds
    End Function

#Region "Metadata"
    ''' <summary>
    ''' Name of activity spec as defined in the catalog metadata.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecName() As String
        Get
            ' These empty defaults are meant to be overridden with the catalog spec values.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Description of activity spec as defined in the catalog metadata.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecDescription() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Context record type name as defined in the activity spec in the catalog metadata.
    ''' </summary>
    Public Overridable ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

#End Region

End Class
