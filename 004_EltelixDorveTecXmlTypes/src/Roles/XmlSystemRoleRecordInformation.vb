' Identifies a system role by Guid and carries its name and description.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("RecordInformation")> _
	Public NotInheritable Class XmlSystemRoleRecordInformation
		Public ID As Guid
		Public Name As String
		Public Description As String
	End Class
End Namespace
