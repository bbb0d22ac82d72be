' Defines XmlSerializer types for task groups in the web page model. A WebTaskGroup carries a
' Name, a Guid ID and a site flag as attributes, and lists its rights as WebTaskRight entries,
' each known only by a Guid ID attribute.
Option Strict On
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' WebTaskRights is written as a wrapper element with one item per right, and IsNullable False
''' means Nothing entries are skipped rather than written as nil. IsSiteTaskGroup is left out while
''' it is False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebTaskGroup

    ''' <remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public WebTaskRights As WebTaskRight()

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), DefaultValue(False)>
    Public IsSiteTaskGroup As Boolean = False

End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")> _
Public Class WebTaskRight
    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid


End Class
