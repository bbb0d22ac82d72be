' Holds a translation function's parameter form metadata, written as a FormMetaData element in
' bb_dorvetec_commontypes inside a type from bb_dorvetec_translationfunction.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_translationfunction"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TranslationFunctionParameterInfo

    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", Namespace:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As FormMetaData

End Class
