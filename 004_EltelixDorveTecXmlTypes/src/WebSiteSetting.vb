' Maps a web page model setting element to an object XmlSerializer can read and write, with an
' integer Key and a string Value written as attributes.
Option Strict On
Option Explicit On

''' <summary>
''' SpecialHandling starts as None and is left out of the output while it equals its declared
''' default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebSiteSetting

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Key As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Value As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
        System.ComponentModel.DefaultValueAttribute(0)>
    Public SpecialHandling As WebPartPropertySpecialType = WebPartPropertySpecialType.None

End Class
