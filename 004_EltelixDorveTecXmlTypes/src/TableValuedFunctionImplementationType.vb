' Describes a table-valued function: its create SQL and optional export parameter form as child
' elements, plus a primary key column, a UseAsSourceTable flag and a database function name as
' attributes. It shares PrimaryKeyColumnName and ExportParametersFormMetaData with
' CLRExportImplementationType.
Imports System.ComponentModel
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TableValuedFunctionImplementationType

    Public CreateTableValuedFunctionSQL As String

    Public ExportParametersFormMetaData As ExportParametersFormMetaDataType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PrimaryKeyColumnName As String

    ''' <summary>
    ''' False is omitted on write and comes back as False when the attribute is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public UseAsSourceTable As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DBFunctionName As String
End Class
