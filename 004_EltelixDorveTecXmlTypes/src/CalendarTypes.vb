' Enumerations that XmlSerializer reads and writes by member name in the calendar namespace. They
' cover the field that supplies a default value, the starting calendar view and the week view
' mode.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml
Imports System.Xml.Serialization


<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_calendar")> _
Public Enum CalendarDefaultValueSourceType
    StartDate
    StartTime
    EndDate
    EndTime
    UnitID
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_calendar")> _
Public Enum CalendarDefaultView
    Day
    Month
    Week
    Unit
    Year
    Timeline
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_calendar")> _
Public Enum CalendarWeekViewMode
    ''' <summary>
    ''' The XML text is "7 day". A VB name cannot start with a digit or hold a space, so the member
    ''' is named Item7day.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("7 day")> _
    Item7day
    Auto
End Enum
