' One included field: the element's text content is the field value, and an optional CanBeHidden
' attribute flags it.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchFieldToInclude

    ''' <summary>
    ''' DefaultValue(False) matches the initializer, so False isn't written and a missing attribute
    ''' reads back as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public CanBeHidden As Boolean = False

    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Value As String

End Class
