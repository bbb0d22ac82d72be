' Pairs a batch type's Guid with the permission state granted for it.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("XmlSystemRoleBatchType")> _
	Public NotInheritable Class XmlSystemRoleBatchType
		Public BatchTypeID As Guid
		Public GrantState As XmlSystemRoleBatchTypePermState
	End Class
End Namespace
