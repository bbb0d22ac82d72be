' Names one column to exclude by its table and column names, both attributes in
' bb_dorvetec_configurationdata; the pair together identifies the column, and neither value is
' checked here.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ColumnToExcludeType

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TableName As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ColumnName As String
End Class
