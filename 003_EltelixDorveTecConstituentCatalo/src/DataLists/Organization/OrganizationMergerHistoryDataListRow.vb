' Maps one row of the organization merger history data list, given as an array of strings in
' column order, onto typed properties. OrganizationMergerHistoryDataList.CreateListRow calls the
' Friend constructor, which checks the column count against that list's SpecId. It then converts
' each position with the DataListUtility helpers, while the name columns are copied as raw
' strings.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.Organization
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class OrganizationMergerHistoryDataListRow

        Public Property ID() As Guid

        Public Property SOURCEORG1ID() As Guid

        Public Property SOURCEORG1NAME() As String

        Public Property SOURCEORG2ID() As Guid

        Public Property SOURCEORG2NAME() As String

        Public Property NEWORGID() As Guid

        Public Property NEWORGNAME() As String

        Public Property MERGERDATE() As Nullable(Of DateTime)

        Public Property ORGISSOURCE1() As Boolean

        Public Property ORGISSOURCE2() As Boolean

        Public Property ORGISNEW() As Boolean
  
		Public Sub New()
		End Sub

		''' <summary>
		''' Positions are fixed: 0 is the row ID, pairs 1-2, 3-4 and 5-6 each hold an ID followed by
		''' its name, 7 is the merger date and 8 to 10 are the three flags.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
            ' The 10 passed here equals the highest index read below, so the array must hold 11
            ' values; change both together if columns move.
            ValidateDataListOutputColumnCount(10, _
                dataListRowValues, OrganizationMergerHistoryDataList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_SOURCEORG1ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_SOURCEORG1NAME = dataListRowValues(2)
			_SOURCEORG2ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
			_SOURCEORG2NAME = dataListRowValues(4)
			_NEWORGID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
			_NEWORGNAME = dataListRowValues(6)
			_MERGERDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			_ORGISSOURCE1 = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
			_ORGISSOURCE2 = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
            _ORGISNEW = DataListUtility.DataListStringValueToBool(dataListRowValues(10))

		End Sub
	End Class
End Namespace
