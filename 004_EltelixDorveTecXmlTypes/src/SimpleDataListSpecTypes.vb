''' <summary>
''' XmlSerializer types for the bb_dorvetec_simpledatalist namespace: a lookup view with its SQL and
''' name, a wrapper for parameter form metadata, and a table and column pair for site security. Each
''' class is only public fields whose attributes decide whether a value becomes an XML attribute or
''' a child element. Nothing here holds logic or shared state, so the XML shape changes only when a
''' field or attribute changes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Public Class SimpleDataListLookupView

    ''' <summary>
    ''' Written as a child element holding the SQL text; a Nothing value leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ViewSQL As String

    ''' <summary>
    ''' An XML attribute, so it must stay a simple string; Nothing omits it, and there is no
    ''' default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ViewName As String

    ''' <summary>
    ''' False is never written. Keep the field initializer at false to match the DefaultValue.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IsExternalView As Boolean = false
End Class

''' <summary>
''' Only wraps FormMetaData; when that field is Nothing, the parameter info element has no children.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Public Class SimpleDataListParameterInfo

    ''' <summary>
    ''' Qualified in bb_dorvetec_commontypes, like KpiFormDefinition.FormMetaData, rather than in
    ''' bb_dorvetec_simpledatalist.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Public Class SimpleDataListSpecSiteSecurity

    ''' <summary>
    ''' Both names are attributes of the same empty element and are written exactly as assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TableName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ColumnName As String
End Class
