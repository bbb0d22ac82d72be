Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_featuregroup")>  _
Public Enum FeatureGroupFeatureType
    BatchType
    BusinessProcess
    CodeTable
    Dashboard
    DataFormInstance
    Kpi
    MapEntity
    DataList
    QueryView
    RecordOperation
    Report
    SearchList
    SmartQuery
    SystemPrivilege
    Task
End Enum
