''' <summary>
''' Declares four small types in the bb_dorvetec_report namespace for XmlSerializer to fill from
''' nested report spec content, and none of them carries an XmlRoot or a CreateFromXML reader. Two
''' of them, CreateSQL and IDSetFilter, keep their main payload in the element's text and their
''' options in attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class LinkedReportDescriptor

    ''' <summary>
    ''' BaseReportID has neither a Specified flag nor a DefaultValue, so it is written on every
    ''' serialization and keeps the default Guid when the attribute is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BaseReportID As System.Guid
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class CreateSQL

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ObjectType As sqlobjecttype

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ObjectName As String

    ''' <summary>
    ''' XmlText puts the SQL in the element's body rather than in an attribute, so line breaks in it
    ''' survive, where attribute value normalization would turn them into spaces.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class IDSetFilter

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SearchListID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public EnableQuickFind As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_report")>  _
Public Class ReportSpecDataSourceDescriptor

    ''' <summary>
    ''' Unlike the other fields in these types, the path is read from a child element rather than
    ''' from an attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public DataSourceRelativePath As String
End Class
