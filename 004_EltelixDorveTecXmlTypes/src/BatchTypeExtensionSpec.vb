<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtypeextension"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_batchtypeextension", IsNullable:=False)>  _
Public Class BatchTypeExtensionSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("BatchTypeExtensionSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ResourceFile As ComponentIdentifier

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public AddRow As AddRowExtension

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public EditRow As EditRowExtension

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CommitRow As CommitRowExtension

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public EventHandler As ComponentIdentifier

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public WebEventHandler As ComponentIdentifier

    ''' <summary>
    ''' FormMetaData is written in bb_dorvetec_commontypes while its siblings use the batch type
    ''' extension namespace. The namespace is part of the element's identity when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BatchTypeCatalogID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BaseTableName As String

    ''' <summary>
    ''' With bValidate the XML is checked against BatchTypeExtensionSpec.xsd while it is read; without it, it is only deserialized.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As BatchTypeExtensionSpec
        Return Common.CreateFromXML(Of BatchTypeExtensionSpec)(xml, _schemaSet, bValidate)
    End Function
End Class
