' Parses one string row of the student scholarships list into typed properties: ID, name, nullable
' date, decimal amount and three further GUIDs. StudentScholarshipsList.CreateListRow passes each
' row to the Friend constructor, which checks the column count and then reads each value by its
' fixed position.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.Student
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class StudentScholarshipsListRow

        Public Property ID() As Guid

        Public Property NAME() As String

        ''' <summary>
        ''' DATE is bracketed because Date is a Visual Basic keyword.
        ''' </summary>
        Public Property [DATE]() As Nullable(Of DateTime)

        Public Property AMOUNT() As Decimal

        Public Property PARENTID() As Guid

        Public Property DESIGNATIONLEVELID() As Guid

        Public Property DISPLAYCURRENCY() As Guid

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
            ' 6 matches the last index read below, so seven values are needed.
            ValidateDataListOutputColumnCount(6, _
                dataListRowValues, StudentScholarshipsList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
			_AMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
			_PARENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
            _DESIGNATIONLEVELID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            _DISPLAYCURRENCY = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
        End Sub
	End Class
End Namespace
