Option Strict On
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' Maps web templates, pages, themes, microsite settings and documents to and from XML in the
''' bb_dorvetec_webpagemodel namespace through XmlSerializer. The classes hold only fields, and they
''' carry Guid fields such as WebTemplateID and WebLayoutID instead of object references. Array
''' fields marked XmlArrayItem are written inside a wrapper element, whereas WebMicrositeSetting
''' entries, marked XmlElement, repeat directly under their parent. Each ...Specified flag controls
''' whether its partner attribute is written, and it is set on read when that attribute appears. A
''' value equal to its DefaultValue is omitted, so a ThemeLayoutNumber of 1 writes nothing and reads
''' back as 1 from the initializer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebTemplate

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebPageParts() As WebPagePart

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebDeliveryChannelLayouts() As WebDeliveryChannelLayout

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FolderID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public FolderIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public IsPageModel As Boolean = True ' Not defined in web server's xsd - default to true

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebLayoutID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public WebLayoutIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public PrimaryKey As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)> _
    Public IsThemed As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),
     System.ComponentModel.DefaultValueAttribute(1)>
    Public ThemeLayoutNumber As Integer = 1

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebPagePart

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PaneId As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public PaneIdSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PaneName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebPartID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Sequence As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public PrimaryKey As Integer = 0

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebDeliveryChannelLayout

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebDeliveryChannelID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebLayoutID As System.Guid

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebPage

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebPageParts() As WebPagePart

    '''<remarks/>
    Public SecurityExceptions As WebSecurityExceptions

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PageType As WebPageType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public VanityName As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public PageTitle As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public IsPageModel As Boolean = True ' Not defined in web server's xsd - default to true

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebTemplateID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FolderID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public FolderIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public PrimaryKey As Integer = 0

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebTheme

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Layouts() As WebThemeLayout

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public StyleSheets() As WebThemeStyleSheet

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Deprecated As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Description As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>
    Public DefaultStylesToInclude As WebThemeDefaultStylesToInclude = WebThemeDefaultStylesToInclude.All

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ImageID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ImageIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public PrimaryKey As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>
    Public DefaultStylingSequence As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>
    Public LayoutStylingSequence As Integer = 0

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebThemeLayout

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebLayoutID As System.Guid

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebThemeStyleSheet

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public WebStyleSheetID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Sequence As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public SequenceSpecified As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebMicrositeSettings

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("WebMicrositeSetting")> _
    Public WebMicrositeSetting() As WebMicrositeSetting

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public UserStyleSheetID As System.Guid

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebMicrositeSetting

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Key As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Value As String

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebDocument

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FileName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Description As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public MimeType As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid

End Class
