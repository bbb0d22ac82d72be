Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata", IncludeInSchema:=False)>  _
Public Enum Item1ChoiceType
    ChildTablesToExclude
    ChildTablesToInclude
End Enum
