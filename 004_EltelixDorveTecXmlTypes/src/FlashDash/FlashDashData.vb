' Maps a lowercase data/variable/row/column XML document onto plain classes. Each repeated element
' becomes an array, which stays Nothing when no such element appears.
Imports System.Xml.Serialization

Namespace FlashDash
	<XmlRootAttribute("data")>
	Public NotInheritable Class FlashDashDataSet
		<XmlElement("variable")> _
		Public Variables As FlashDashDataSetVariable()
	End Class

	<XmlRootAttribute("variable")>
	Public Class FlashDashDataSetVariable

        <XmlAttributeAttribute("name")>
        Public Name As String
		<XmlElement("row")> _
		Public Rows As FlashDashDataSetRow()
	End Class


    <XmlRootAttribute("row")>
    Public Class FlashDashDataSetRow
        <XmlElement("column")>
        Public ColumnValues As String()
    End Class

End Namespace
