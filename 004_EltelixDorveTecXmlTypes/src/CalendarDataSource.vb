Option Strict On
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' Maps calendar data-source settings to and from XML in the bb_dorvetec_calendar namespace through
''' XmlSerializer, with public fields written as elements or, where marked, as attributes. The
''' runtime type held in CalendarWeekScale.Item picks the element name on write (SimpleDataList or
''' AbstractDate), and the element name picks the type on read. CalendarDataSource nests a Move
''' action and an Actions array whose entries are each written as an Action element. A field equal
''' to its DefaultValue is left out on write and keeps its initializer on read, so the two must
''' agree. Each ...Specified flag decides whether its partner attribute is written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScale

    '''<remarks/>
    <XmlElementAttribute("SimpleDataList", GetType(CalendarWeekScaleSimpleList)), XmlElementAttribute("AbstractDate", GetType(CalendarWeekScaleAbstractDate))>  _
    Public Item As Object

End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScaleAbstractDate

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Prefix As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PrefixResourceKey As String

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarWeekScaleSimpleList

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SimpleDataListID As System.Guid

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarDataSource

    '''<remarks/>
    Public Move As CalendarItemMoveActionType

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Actions() As CalendarActionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataListID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Caption As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CaptionResourceKey As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Enabled As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Description As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ColorStyle As CalendarDataSourceColorType

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ColorStyleSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ImageKey As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public NameFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DescriptionFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public StartDateFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public StartTimeFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EndDateFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EndTimeFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public UnitFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ColorStyleFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AlwaysShowLegend As Boolean = True  'defaults to true
 
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ExpandFilterOnLoad As Boolean = False  'defaults to false

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarItemMoveActionType

    '''<remarks/>
    Public DefaultValues As CalendarDefaultValues

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AutoSave As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public AutoSaveSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("True")> _
    Public Enabled As String = "True"

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarActionGroup

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Actions() As CalendarActionType

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class ListColumnType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OutputFieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(0)>  _
    Public DataType As FormFieldDataType = FormFieldDataType.String 'defaults to String (0)

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CaptionResourceKey As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(false)>  _
    Public GroupBy As Boolean = False  'defaults to false

End Class
