' Root of a serialized system role. Record information and feature permissions are single
' elements, while tasks, code tables and batch types are each a wrapper element with one named
' child per array item.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("SystemRole")> _
	Public NotInheritable Class XmlSystemRoleDocument
		<XmlElement("RecordInformation")> _
		Public RecordInformation As XmlSystemRoleRecordInformation

		<XmlElement("FeaturePerms")> _
		Public FeaturePerms As XmlFeaturePermDocument

		<XmlArray("Tasks")> _
		<XmlArrayItem("Task")> _
		Public Tasks As XmlSystemRoleTask()


		<XmlArray("CodeTables")> _
		<XmlArrayItem("CodeTable")> _
		Public CodeTables As XmlCodeTablePermItem()


		<XmlArray("BatchTypes")> _
		<XmlArrayItem("BatchType")> _
		Public BatchTypes As XmlSystemRoleBatchType()
	End Class
End Namespace
