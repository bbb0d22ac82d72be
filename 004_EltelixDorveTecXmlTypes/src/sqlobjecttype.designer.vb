Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Enum sqlobjecttype
    SQLView
    SQLStoredProc
    SQLFunction
    SQLTableValueFunction
    SQLTable
End Enum
