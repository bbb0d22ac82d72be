' Converts one string row of the organization parent history data list into typed values: two
' GUIDs, a name, two nullable dates and a flag. The Friend constructor is reached through
' OrganizationParentHistoryDataList.CreateListRow; it validates the column count and reads the
' array by position.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.Organization
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class OrganizationParentHistoryDataListRow

        Public Property ID() As Guid

        Public Property PARENTCORPID() As Guid

        Public Property NAME() As String

        Public Property STARTDATE() As Nullable(Of DateTime)

        Public Property ENDDATE() As Nullable(Of DateTime)

        Public Property CURRENTPARENT() As Boolean

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
            ' The 5 matches the last index read (5), so six values are expected, in exactly this
            ' order.
            ValidateDataListOutputColumnCount(5, _
                dataListRowValues, OrganizationParentHistoryDataList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_PARENTCORPID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_NAME = dataListRowValues(2)
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
            _CURRENTPARENT = DataListUtility.DataListStringValueToBool(dataListRowValues(5))

		End Sub
	End Class
End Namespace
