Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_table")>  _
Public Enum TableSpecFileGroup
    DEFGROUP
    BIOGROUP
    TRANGROUP
    OUTPUTGROUP
    AUDITGROUP
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_table")>  _
Public Enum OnDeleteEnumType
    RaiseError
    CascadeDelete
    SetToNull
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_table")>  _
Public Enum DirectionEnumType
    ASC
    DESC
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_table")>  _
Public Enum NumericEnumType
    [tinyint]
    [smallint]
    [int]
    [bigint]
End Enum
