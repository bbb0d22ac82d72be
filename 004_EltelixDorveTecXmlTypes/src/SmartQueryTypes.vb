''' <summary>
''' The output of a smart query: its output fields.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_smartquery")> _
Public Class SmartQueryOutput

    <System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=False)> _
    Public OutputFields() As SmartQueryOutputField
End Class

''' <summary>
''' One output column of a smart query.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_smartquery")> _
Public Class SmartQueryOutputField

    <System.Xml.Serialization.XmlAttribute()> _
    Public Name As String

    <System.Xml.Serialization.XmlAttribute()> _
    Public Caption As String

    <System.Xml.Serialization.XmlAttribute(), _
     System.ComponentModel.DefaultValue(FormFieldDataType.[String])> _
    Public DataType As FormFieldDataType = FormFieldDataType.[String]
End Class

''' <summary>
''' The table-valued function that implements a smart query: CreateFunctionSQL is a child element
''' and FunctionName an attribute, as in a query view's TVFImplementation.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_smartquery")> _
Public Class SmartQueryTableValuedFunction

    Public CreateFunctionSQL As String

    <System.Xml.Serialization.XmlAttribute()> _
    Public FunctionName As String
End Class
