' A prompt's text and resource key as attributes, with optional PromptData as a child element in
' bb_dorvetec_recordoperation.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_recordoperation"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class StandardPrompt

    Public PromptData As PromptData

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Text As String

    ''' <summary>
    ''' Equals its DefaultValue when unset, so it's omitted on write and restored by the initializer
    ''' on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), DefaultValueAttribute("")>  _
    Public TextResourceKey As String = ""
End Class
