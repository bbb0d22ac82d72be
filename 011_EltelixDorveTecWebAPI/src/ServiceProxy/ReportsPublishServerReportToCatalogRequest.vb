Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

	''' <summary>
	''' Maps the given report to the catalog service as report spec (i.e.
	''' creates a report Shortcut in the catalog service).
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsPublishServerReportToCatalogRequest
		Inherits ServiceRequest

		''' <summary>
		''' An object containing the form's meta data.
		''' </summary>
		Public MetaData As FormMetaData

		Public Parameters As DataForms.DataFormItem

		''' <summary>
		''' The physical path in the server report folder
		''' Can't use FormattedPath/catalogservice service as the primary key
		''' remains to be PhysicalReportPath in ReportSystem.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ReportPath As String

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public Name As String

		''' <summary>
		''' Description stays out of the XML while it equals the empty default. Keep the initializer
		''' and DefaultValue identical, or a value matching the default is dropped and the receiver
		''' falls back to the initializer.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(""), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public Description As String = ""

		''' <summary>
		''' SpecID and OriginalSpecID are Guid attributes with no default, so both are always
		''' written.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public SpecID As Guid

		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public OriginalSpecID As Guid

		<System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public Overwrite As Boolean = False
	End Class

End Namespace
