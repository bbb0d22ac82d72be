' Settings for an export done by CLR code: the component and optional parameter form metadata as
' child elements, plus a primary key column name and a ReturnsExportXml flag as attributes.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CLRExportImplementationType

    Public CLRCustomExportComponent As CLRCatalogImplementation

    Public ExportParametersFormMetaData As ExportParametersFormMetaDataType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PrimaryKeyColumnName As String

    ''' <summary>
    ''' Left out of the XML while False, its DefaultValue, and read back as False when missing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public ReturnsExportXml As Boolean = False
End Class
