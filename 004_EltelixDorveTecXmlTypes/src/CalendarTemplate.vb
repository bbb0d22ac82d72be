' Extends the shared show-form and show-add-form action descriptors so that a calendar can pass
' default field values to the form it opens. Both subclasses add the same DefaultValues child,
' whose entries pair a form field ID with a calendar value source. The added members are qualified
' with the bb_dorvetec_calendar namespace, and the inherited members keep the serialization their
' base classes declare.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Adds DefaultValues to the inherited show-form action. The element is in the bb_dorvetec_calendar
''' namespace.
''' </summary>
<Serializable()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_calendar")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class CalendarShowDataForm
    Inherits ShowDataFormActionDescriptor

    ''' <remarks/>
    Public DefaultValues As CalendarDefaultValues

End Class

''' <summary>
''' XmlElement on Items removes the array wrapper, so two entries become two sibling DefaultValue
''' elements directly inside DefaultValues. IncludeTimeOnDate is True in both its initializer and
''' its DefaultValue, so it is written only when False, and a missing attribute reads back as True.
''' </summary>
<Serializable()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_calendar")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class CalendarDefaultValues

    ''' <remarks/>
    <XmlElement("DefaultValue")> _
    Public Items() As CalendarDefaultValue

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue(True)> _
    Public IncludeTimeOnDate As Boolean = True

End Class

''' <summary>
''' FieldID names the target form field and Source selects the calendar value. Source is an enum
''' with no DefaultValue, so it is always written.
''' </summary>
<Serializable()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_calendar")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class CalendarDefaultValue

    ''' <remarks/>
    <XmlAttribute()> _
    Public FieldID As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public Source As CalendarDefaultValueSourceType

End Class

''' <summary>
''' Carries the same DefaultValues shape as CalendarShowDataForm, here attached to the add-form
''' action.
''' </summary>
<Serializable()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_calendar")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class CalendarShowAddDataForm
    Inherits ShowAddDataFormActionDescriptor

    ''' <remarks/>
    Public DefaultValues As CalendarDefaultValues

End Class
