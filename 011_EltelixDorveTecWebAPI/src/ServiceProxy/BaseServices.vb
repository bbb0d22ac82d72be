Imports System.Xml
Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Shell
Imports Eltelix.DorveTec.Reporting
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Security
Imports Eltelix.DorveTec.Security.AuthenticationServices.Common
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Runtime.InteropServices

Namespace ServiceProxy

#Region " Request/Response "

	''' <summary>
	''' Saves the existing report spec by name. If an existing report spec with this name already exists, then an exception is thrown.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsSaveLinkedReportRequest
		Inherits ServiceRequest

		''' <summary>
		''' The spec id of the report to duplicate and attach the newly created report to.
		''' </summary>
		Public BaseReportID As Guid

		''' <summary>
		''' MetaData, ParametersDFI and Params are child elements; the serializer leaves any of them
		''' out when it is null.
		''' </summary>
		Public MetaData As FormMetaData

		Public ParametersDFI As DataForms.DataFormItem

		''' <summary>
		''' A null Params array is left out; an empty array still writes an empty wrapper element.
		''' </summary>
		Public Params As ReportParameter()

		''' <summary>
		''' Value indicating whether to rename the base report with the LinkedReportName property.
		''' </summary>
		Public RenameBaseReport As Boolean

		''' <summary>
		''' Sent as an element; a null name is left out of the XML rather than sent empty.
		''' </summary>
		Public LinkedReportName As String
	End Class

	''' <summary>
	''' Gets All report urls and parameter urls (urls to dynamic pages on the web server) found in the web.config. These urls are used for running reports in previews or batch runs.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGetURLsRequest
		Inherits ServiceRequest
	End Class

	''' <summary>
	''' Gets a report specification by name.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGetReportSpecByNameRequest
		Inherits ServiceRequest

		''' <summary>
		''' A null Name is left out of the request instead of being sent as an empty element.
		''' </summary>
		Public Name As String
	End Class

	''' <summary>
	''' Saves the existing report spec by ID.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGetReportSpecRequest
		Inherits ServiceRequest

		Public ID As Guid

		''' <summary>
		''' The element name follows the field name, so HistoryID here and HistoryId in the
		''' parameters request are different element names.
		''' </summary>
		Public HistoryID As String
	End Class

	''' <summary>
	''' Gets a report's parameters
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGetReportParametersRequest
		Inherits ServiceRequest

		Public ReportId As Guid

		''' <summary>
		''' Spelled HistoryId, unlike HistoryID on the spec request; renaming either field changes
		''' the element name on the wire.
		''' </summary>
		Public HistoryId As String
	End Class

	''' <summary>
	''' Gets all data source type objects defined in the system (report-level filters).
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGetDataSourceRequest
		Inherits ServiceRequest
	End Class

	''' <summary>
	''' Generates report model. The report model is the search query defined by the
	''' user in the report wizard.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class ReportsGenerateReportModelRequest
		Inherits ServiceRequest

		Public RootNode As ReportModelQueryViewNode

		''' <summary>
		''' ModelID is an attribute while RootNode is a child element; moving either changes the XML
		''' the server reads.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public ModelID As String
	End Class


#End Region

End Namespace
