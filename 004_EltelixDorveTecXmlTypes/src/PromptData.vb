' Data for a prompt: argument names, a provider implementation, and the name of a text resource
' key parameter.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_recordoperation"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class PromptData

    ''' <summary>
    ''' Written as an Arguments wrapper with one Argument element per string; null strings are
    ''' skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Argument", IsNullable:=false)>  _
    Public Arguments() As String

    Public Provider As SPCatalogImplementation

    ''' <summary>
    ''' Matches its DefaultValue until changed, so it's left out on write and restored by the
    ''' initializer on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), DefaultValueAttribute("")>  _
    Public TextResourceKeyParameter As String = ""
End Class
