Option Strict Off
Option Explicit On

Namespace Kpi
    
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")>  _
    Public Enum KpiGoalIndicatorType
        RoadSign
        Thermometer
        TrafficLight
    End Enum
End Namespace
