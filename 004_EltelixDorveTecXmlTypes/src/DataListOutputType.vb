''' <summary>
''' Output section of a data list, serialized in the bb_dorvetec_datalist namespace: the output
''' fields are written as OutputField elements inside an OutputFields wrapper, DefaultImageKey is
''' written as an attribute, and CreateFromXML passes the XML to the shared generic deserializer.
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType([Namespace]:="bb_dorvetec_datalist"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public NotInheritable Class DataListOutputType

	<System.Xml.Serialization.XmlArrayItem("OutputField", IsNullable:=False)> _
	Public OutputFields() As DataListOutputFieldType

	<System.Xml.Serialization.XmlAttribute()> _
	Public DefaultImageKey As String

	Public Shared Function CreateFromXML(ByVal xml As String) As DataListOutputType
		Return Common.CreateFromXML(Of DataListOutputType)(xml)
	End Function
End Class
