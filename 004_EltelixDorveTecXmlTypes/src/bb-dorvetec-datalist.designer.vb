Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_datalist")>  _
Public Enum OutputFieldTextAlignType
    [Default]
    Center
    Left
    Right
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_datalist")>  _
Public Enum RSSFeedType
    feed
    list
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_datalist")>  _
Public Enum RSSDescriptionRendererType
    DefaultRenderer
    CustomComponent
End Enum
