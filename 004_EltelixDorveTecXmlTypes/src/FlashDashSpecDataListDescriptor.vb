Imports System.Xml.Serialization

''' <summary>
''' Holds one list of parameter values for XML serialization in the bb_dorvetec_flashdash namespace;
''' the list becomes child elements, while the GUID and variable name are written as attributes on
''' the same element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FlashDashSpecDataListDescriptor
    
    ''' <summary>
    ''' Items are written as ParameterValue elements inside a ParameterValues wrapper. Null
    ''' items are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", IsNullable:=false)>  _
    Public ParameterValues() As FlashDashSpecDataListParameter
    
    ''' <summary>
    ''' Guid is a value type, so this attribute is written even when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataListID As System.Guid
    
    ''' <summary>
    ''' When Nothing, the serializer omits this attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public VariableName As String
End Class
