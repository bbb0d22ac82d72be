' Identifies a task by Guid and records whether it shows on the home page.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("Task")> _
	Public NotInheritable Class XmlSystemRoleTask
		Public TaskID As Guid
		Public DisplayOnHomePage As Boolean
	End Class
End Namespace
