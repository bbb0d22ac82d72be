' Wraps the single NAME column of an acquisition member name list row, which the Friend
' constructor fills from position 0 of the string array.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.DataListServices

Namespace DataLists.TopLevel
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AcquisitionMemberNameListRow

		Public Property NAME() As String

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
            ValidateDataListOutputColumnCount(0, _
                dataListRowValues, AcquisitionMemberNameList.SpecId)

			_NAME = dataListRowValues(0)

		End Sub
	End Class
End Namespace
