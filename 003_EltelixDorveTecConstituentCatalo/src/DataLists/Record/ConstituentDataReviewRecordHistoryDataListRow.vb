' Turns one string row of the constituent data review record history list into fifteen typed
' properties. ConstituentDataReviewRecordHistoryDataList.CreateListRow passes each row to the
' Friend constructor, which validates the column count against that list's SpecId. GUIDs, dates
' and flags are then parsed through DataListUtility, while text columns are copied unchanged.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.Record
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentDataReviewRecordHistoryDataListRow

        Public Property RECORDID() As Guid

        Public Property AUDITID() As Guid

        Public Property VIEWFORMID() As Guid

        Public Property VIEWCONTEXTID() As Guid

        Public Property CONSTITUENTID() As Guid

        Public Property CONSTITUENTNAME() As String

        Public Property TYPE() As String

        Public Property ENTEREDBY() As String

        Public Property CHANGEDATE() As Nullable(Of DateTime)

        Public Property EDITTYPE() As String

        Public Property DISPLAY() As String

        Public Property LASTCHANGE() As Boolean

        Public Property ROWEXISTS() As Boolean

        Public Property ROLLBACKTODATE() As Nullable(Of DateTime)

        Public Property ROLLBACKREASON() As String

		''' <summary>
		''' Leaves every property at its type default: Guid.Empty for the IDs, Nothing for strings
		''' and dates, and False for flags.
		''' </summary>
		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
            ' 14 equals the highest index read below, so a row needs 15 values; adding a column
            ' means raising this number and appending a read at the new index.
            ValidateDataListOutputColumnCount(14, _
                dataListRowValues, ConstituentDataReviewRecordHistoryDataList.SpecId)

			_RECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_AUDITID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_VIEWFORMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
			_VIEWCONTEXTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
			_CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
			_CONSTITUENTNAME = dataListRowValues(5)
			_TYPE = dataListRowValues(6)
			_ENTEREDBY = dataListRowValues(7)
			' CHANGEDATE and ROLLBACKTODATE are Nullable(Of DateTime), so callers should check
			' HasValue before using either date.
			_CHANGEDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
			_EDITTYPE = dataListRowValues(9)
			_DISPLAY = dataListRowValues(10)
			_LASTCHANGE = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
            _ROWEXISTS = DataListUtility.DataListStringValueToBool(dataListRowValues(12))
            _ROLLBACKTODATE = DataListUtility.DataListStringValueToDate(dataListRowValues(13))
            _ROLLBACKREASON = dataListRowValues(14)
		End Sub
	End Class
End Namespace
