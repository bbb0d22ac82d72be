' Holds one code table's add, update and delete permission states, keyed by the code table's Guid.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("CodeTablePerms")> _
	Public NotInheritable Class XmlCodeTablePermItem
		Public CodeTableID As Guid
		Public AddPermission As XmlCodeTablePermState
		Public UpdatePermission As XmlCodeTablePermState
		Public DeletePermission As XmlCodeTablePermState
	End Class
End Namespace
