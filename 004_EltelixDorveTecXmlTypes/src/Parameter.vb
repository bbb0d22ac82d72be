' A batch parameter tab: form metadata from bb_dorvetec_commontypes plus a tab caption and its
' resource key as attributes.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Parameter

    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", Namespace:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As FormMetaData

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TabCaption As String

    ''' <summary>
    ''' The initializer and DefaultValue agree, so an unchanged key is omitted on write and keeps
    ''' that value when the attribute is missing on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), DefaultValueAttribute("")>  _
    Public TabCaptionResourceKey As String = ""

End Class
