Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartType
    Bar
    Column
    Line
    Scatter
    Area
    Breakdown
    Pie
    Doughnut
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartGridDisplayStyle
    Show
    Hide
    HorizontalOnly
    VerticalOnly
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetSize
    SingleWide
    DoubleWide
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartSeriesPointSize
    ExtraSmall
    Small
    Medium
    Large
    ExtraLarge
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartSeriesColorType
    Yellow
    YellowOrange
    Blue
    Violet
    Purple
    RoyalBlue
    BlueGreen
    Green
    Orange
    Red
    Olive
    Brown
    White
    Black
    Gray
End Enum
