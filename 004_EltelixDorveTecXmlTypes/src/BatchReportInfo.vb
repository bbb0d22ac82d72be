' Links a batch to a query view and join field and, optionally, to a report spec, all as
' attributes.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchReportInfo

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public QueryViewSpecID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public QueryViewJoinField As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ReportSpecID As System.Guid

    ''' <summary>
    ''' XmlSerializer writes ReportSpecID only when this is True and sets it True when the attribute
    ''' is read, so set both together; QueryViewSpecID has no such flag and is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ReportSpecIDSpecified As Boolean

End Class
