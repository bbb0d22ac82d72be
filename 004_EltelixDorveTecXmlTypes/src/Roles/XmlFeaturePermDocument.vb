' Groups feature permission items by feature kind. Each list is serialized as a wrapper element
' with one child per item, and as array items they do not use the XmlFeaturePermItem root name.
' Element names follow the attributes, not the fields: Reports is written as
' ReportParams/ReportParam and SystemPrivileges as SysPrivs/SysPriv. Renaming a field therefore
' leaves the XML unchanged, while editing an attribute changes it.
Imports System.Xml.Serialization

Namespace Roles
	<XmlRoot("FeaturePerms")> _
	Public NotInheritable Class XmlFeaturePermDocument
		<XmlArray("DataForms")> _
		<XmlArrayItem("DataForm")> _
		Public DataForms As XmlFeaturePermItem()

		<XmlArray("RecordOperations")> _
		<XmlArrayItem("RecordOperation")> _
		Public RecordOperations As XmlFeaturePermItem()


		<XmlArray("DataLists")> _
		<XmlArrayItem("DataList")> _
		Public DataLists As XmlFeaturePermItem()


		<XmlArray("Dashboards")> _
		<XmlArrayItem("Dashboard")> _
		Public Dashboards As XmlFeaturePermItem()

		<XmlArray("BusinessProcesses")> _
		<XmlArrayItem("BusinessProcess")> _
		Public BusinessProcesses As XmlFeaturePermItem()


		<XmlArray("QueryViews")> _
		<XmlArrayItem("QueryView")> _
		Public QueryViews As XmlFeaturePermItem()

		<XmlArray("SmartQueries")> _
		<XmlArrayItem("SmartQuery")> _
		Public SmartQueries As XmlFeaturePermItem()


		<XmlArray("Kpis")> _
		<XmlArrayItem("Kpi")> _
		Public Kpis As XmlFeaturePermItem()


		<XmlArray("ReportParams")> _
		<XmlArrayItem("ReportParam")> _
		Public Reports As XmlFeaturePermItem()


		<XmlArray("SysPrivs")> _
		<XmlArrayItem("SysPriv")> _
		Public SystemPrivileges As XmlFeaturePermItem()


		<XmlArray("SearchLists")> _
		<XmlArrayItem("SearchList")> _
		Public SearchLists As XmlFeaturePermItem()


		<XmlArray("MapEntities")> _
		<XmlArrayItem("MapEntity")> _
		Public MapEntities As XmlFeaturePermItem()
	End Class
End Namespace
