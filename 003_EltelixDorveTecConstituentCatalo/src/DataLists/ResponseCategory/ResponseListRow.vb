' Builds one response list row from an array of strings: ID, response text, active flag, sequence
' number and code. ResponseList.CreateListRow passes the array in, and each value is read by its
' position.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.ResponseCategory
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ResponseListRow

        Public Property ID() As Guid

        Public Property RESPONSE() As String

        Public Property ISACTIVE() As Boolean

        Public Property SEQUENCE() As Integer

        Public Property CODE() As String

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
            ' The 4 is the highest index read below, so each row must carry five values in this
            ' order.
            ValidateDataListOutputColumnCount(4, _
                dataListRowValues, ResponseList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_RESPONSE = dataListRowValues(1)
			_ISACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
            _SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
            _CODE = dataListRowValues(4)
		End Sub
	End Class
End Namespace
