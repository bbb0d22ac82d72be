' Turns a spec XML string into the matching catalog spec object. The root element's name picks the
' type: the `Item` field carries one `XmlElement` mapping per spec type, so `XmlSerializer`
' chooses the concrete `CatalogBase` subclass from the name of the single child under
' `CatalogDocument`. `CreateCatalogBaseFromSpecXml` builds that wrapper by copying the spec root,
' without its default namespace, into a namespace-free `CatalogDocument` scaffold. It then
' deserializes the scaffold and hands back only `Item`. No schema validation happens on this path,
' unlike the per-type `CreateFromXML` methods.
Option Strict On
Option Explicit On




'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute("CatalogDocument", [Namespace]:=Nothing)>  _
Public Class CatalogDocument
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("CalendarSpec", GetType(CalendarSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("DataFormAddInSpec", GetType(DataFormAddInSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("TaskWizardSpec", GetType(TaskWizardSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("TableSpec", GetType(TableSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SystemPrivilegeSpec", GetType(SystemPrivilegeSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SmartQuerySpec", GetType(SmartQuerySpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("UIWidgetSpec", GetType(UIWidgetSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SearchListSpec", GetType(SearchListSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("TaskSpec", GetType(TaskSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SQLViewSpec", GetType(SQLViewSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SQLStoredProcedureSpec", GetType(SQLStoredProcedureSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SmartFieldSpec", GetType(SmartFieldSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("BatchTypeSpec", GetType(BatchTypeSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("ConfigurationDataSpec", GetType(ConfigurationDataSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("CodeTableSpec", GetType(CodeTableSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SQLFunctionSpec", GetType(SQLFunctionSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("ReportSpec", GetType(ReportSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("RelationshipMapSpec", GetType(RelationshipMapSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("RecordOperationSpec", GetType(RecordOperationSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("QueryViewSpecExtension", GetType(QueryViewSpecExtension)),  _
	 System.Xml.Serialization.XmlElementAttribute("BatchTypeExtensionSpec", GetType(BatchTypeExtensionSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("TableSpecExtension", GetType(TableSpecExtension)),  _
	 System.Xml.Serialization.XmlElementAttribute("TranslationFunctionSpec", GetType(TranslationFunctionSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("DataListSpec", GetType(DataListSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("QueryViewSpec", GetType(QueryViewSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("PageDefinitionSpec", GetType(PageDefinitionSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("PackageSpec", GetType(PackageSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("MergeTaskSpec", GetType(MergeTaskSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("MapEntitySpec", GetType(MapEntitySpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("KpiSpec", GetType(KpiSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("IDMapperSpec", GetType(IDMapperSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("GlobalChangeSpec", GetType(GlobalChangeSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("FunctionalAreaSpec", GetType(FunctionalAreaSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("FlashDashSpec", GetType(FlashDashSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("FeatureGroupSpec", GetType(FeatureGroupSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("BatchTypeAddInSpec", GetType(BatchTypeAddInSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("AddDataFormTemplateSpec", GetType(AddDataFormTemplateSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("BusinessProcessSpec", GetType(BusinessProcessSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("SimpleDataListSpec", GetType(SimpleDataListSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("EditDataFormTemplateSpec", GetType(EditDataFormTemplateSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("WorkflowSpec", GetType(WorkflowSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("WorkflowInboxSpec", GetType(WorkflowInboxSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("WebDashboardPageSpec", GetType(WebDashboardPageSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("ViewDataFormTemplateSpec", GetType(ViewDataFormTemplateSpec)),  _
	 System.Xml.Serialization.XmlElementAttribute("CustomUIModelMetadata", GetType(CustomUIModelMetadata))>  _
	Public Item As CatalogBase
	
	''' <summary>
	''' Used by serialization to create an empty object.
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
		MyBase.New()
	End Sub
	
	''' <summary>
	''' This methods loads CatalogBase object from the spec xml, 
	''' which we get from Screenbuilder / Visual Studio Add-In.  It stands
	''' on top of base type's CreateFromXml method by scaffolding the xml
	''' with the type-defining element tag via XMLdeserialization
	''' </summary>
	''' <param name="sSpecXml"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function CreateCatalogBaseFromSpecXml(ByVal sSpecXml As String) As CatalogBase
		Dim xdocScaffold As System.Xml.XmlDocument
		Dim docCataloDoc As CatalogDocument
		Dim serializer As System.Xml.Serialization.XmlSerializer

		' A serializer for the wrapper type, not for `CatalogBase`. Only the wrapper's `Item`
		' attributes map element names to concrete types.
		serializer = New System.Xml.Serialization.XmlSerializer(GetType(CatalogDocument))
		xdocScaffold = New System.Xml.XmlDocument()
		' The scaffold root has the unqualified name `CatalogDocument`, matching the type's null
		' namespace. The spec element is appended under it, so the document has the shape the
		' serializer expects when it reads a `CatalogDocument`.
		xdocScaffold.LoadXml("<CatalogDocument xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")

		Dim xdocSpec As New System.Xml.XmlDocument
		' With no resolver, parsing the incoming spec fetches no external DTD or entity.
		xdocSpec.XmlResolver = Nothing
		' Malformed input throws an `XmlException` from here. Nothing in this method catches it,
		' so it reaches the caller.
		xdocSpec.LoadXml(sSpecXml)

		' Only the root element of the spec is used. Its name decides which `Item` mapping
		' applies, for example `CodeTableSpec` selects `CodeTableSpec`.
		Dim xelSpec As System.Xml.XmlElement = xdocSpec.DocumentElement
		' The element is created by name only, so it carries no namespace from the spec. The
		' XmlElement names on Item can then match it. For example, a root of <CodeTableSpec
		' xmlns="bb_dorvetec_codetable"> becomes a bare <CodeTableSpec>.
		Dim xeNewSpec As System.Xml.XmlElement = xdocScaffold.CreateElement(xelSpec.Name)
		' The root's children are moved over as markup, so all nested spec content travels with
		' the renamed element.
		xeNewSpec.InnerXml = xelSpec.InnerXml
		For Each oAttribute As System.Xml.XmlAttribute In xelSpec.Attributes
			' Only the default-namespace declaration is dropped, so the copied root stays
			' namespace-free. Other attributes, including prefixed declarations such as
			' `xmlns:xsi`, are copied by name and value.
			If oAttribute.Name <> "xmlns" Then
				xeNewSpec.SetAttribute(oAttribute.Name, oAttribute.Value)
			End If
		Next
		' The spec element becomes the single child of the scaffold root, in the position of the
		' `Item` field.
		xdocScaffold.DocumentElement.AppendChild(xeNewSpec)

		' Reading the DOM through a node reader avoids writing the scaffold out to text and
		' parsing it again.
		Dim oNRxml As New System.Xml.XmlNodeReader(xdocScaffold)
		' If the root name matches none of the listed `XmlElement` names, the serializer skips it
		' as an unknown element. `Item` then stays `Nothing`, and that is what is returned.
		docCataloDoc = CType(serializer.Deserialize(oNRxml), CatalogDocument)
		Return docCataloDoc.Item
	End Function
End Class
