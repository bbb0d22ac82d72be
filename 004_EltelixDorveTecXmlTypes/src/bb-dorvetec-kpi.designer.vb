Option Strict Off
Option Explicit On


<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalRetrievalType
    Dynamic
    UserInput
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalType
    Money
    Number
    Percent
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")>  _
Public Enum KpiSpecImplementationType
    Clr
    Sp
End Enum
