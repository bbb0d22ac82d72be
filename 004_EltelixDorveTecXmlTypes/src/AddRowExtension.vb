' Maps the add-row settings of a batch type extension to XML in bb_dorvetec_batchtypeextension:
' the save implementation becomes a child element and the two GUIDs become attributes.
Imports System.Xml.Serialization

''' <summary>
''' XmlInclude lets the serializer accept a CommitAddRowExtension wherever this base type is
''' declared, marking it with xsi:type.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(CommitAddRowExtension)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class AddRowExtension

    Public SaveImplementation As SPUpdateDataForm

    ''' <summary>
    ''' Guid is a value type, so both GUID attributes are always written, even when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormTemplateID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormInstanceID As System.Guid
End Class
