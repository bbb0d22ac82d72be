' Pairs a feature's Guid with the grant state recorded for it.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("XmlFeaturePermItem")> _
	Public NotInheritable Class XmlFeaturePermItem
		Public FeatureID As Guid
		Public GrantState As XmlFeaturePermGrantState
	End Class
End Namespace
