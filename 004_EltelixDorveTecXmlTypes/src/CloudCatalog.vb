' XML-serializable root of a cloud catalog document in the `bb_dorvetec_cloudcatalog` namespace.
' It holds catalog assemblies and four attributes: name, description, and the two assembly paths.
' `CreateFromXML` either deserializes directly, or reads through the shared schema set and then
' passes the result to `Validate`.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization
Imports System.Xml.Schema


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_cloudcatalog"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_cloudcatalog", IsNullable:=False)>  _
Public NotInheritable Class CloudCatalog
	
	''' <summary>
	''' Built once for the type from three embedded schema files. `CreateSchemaSet` resolves no
	''' includes, so every schema the document needs is listed. If a resource is missing, the throw
	''' happens inside this shared initializer and appears as a `TypeInitializationException` on
	''' first use of the class.
	''' </summary>
	Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = CreateSchemaSet(New String() {"CloudCatalog.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> _
	Public CatalogAssemblies() As CatalogAssembly

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public CatalogName As String

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Description As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public CatalogAssemblyPath As String

	''' <remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ClientAssemblyPath As String

	''' <summary>
	''' Used to create a base from an xml string.
	''' </summary>
	''' <param name="xml"></param>
	''' <param name="validateXml"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateXml As Boolean) As CloudCatalog
		Dim catalog As CloudCatalog

		If Not validateXml Then
			' Unvalidated path: bad XML surfaces as the serializer's own exception rather than the
			' combined message built by the validating overload.
			Return Common.CreateFromXML(Of CloudCatalog)(xml)
		End If

		' Schema errors are raised while reading, so `Validate` runs only on a document that
		' already conformed to the schema.
		catalog = Common.CreateFromXML(Of CloudCatalog)(xml, _schemaSet)
		CloudCatalog.Validate(catalog)
		Return catalog
	End Function

	''' <summary>
	''' Used to validate the assembly.
	''' </summary>
	''' <remarks></remarks>
	Public Shared Sub Validate(ByVal cloudCatalog As CloudCatalog)
	End Sub

End Class
