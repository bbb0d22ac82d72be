' Declares XML-serializable settings classes in the bb_dorvetec_sqlfunction namespace.
' GenerateToFromXMLFunctionSetting and CreateChildCollectionFunctionSetting share a shape: an
' array of per-field SerializationOverrideField entries, a root element name, an ordering string
' and a class-level SerializationMode. CreateChildCollectionFunctionSetting adds a base table and
' a parent ID column name. The remaining classes describe a selection and two From/To record-type
' maps, and all of them only carry data.
Option Strict On
Option Explicit On


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class GenerateToFromXMLFunctionSetting

    ''' <summary>
    ''' The array becomes a SerializationOverrides element with one Field child per entry. Each
    ''' entry pairs a Name with its own SerializationMode, separate from the class-level
    ''' Serialization attribute. Nothing here checks that names are unique or match real columns.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=False)> _
    Public SerializationOverrides() As SerializationOverrideField

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RootElementName As String

    ''' <summary>
    ''' OrderBy is raw text, written only when not Nothing and never parsed here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OrderBy As String

    ''' <summary>
    ''' Serialization is written by enum member name, and it is omitted only when it matches the
    ''' default attribute's value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public Serialization As SerializationMode = SerializationMode.Element
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class SerializationOverrideField

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Unlike the class-level Serialization, this field has no default attribute, so it is always
    ''' written. An entry read without it gets the enum's zero value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Serialization As SerializationMode
End Class


<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class CreateChildCollectionFunctionSetting

    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=False)> _
    Public SerializationOverrides() As SerializationOverrideField

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RootElementName As String

    ''' <summary>
    ''' BaseTableName and ParentIDColumn are plain strings, written when not Nothing and not
    ''' validated here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BaseTableName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParentIDColumn As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OrderBy As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)> _
    Public Serialization As SerializationMode = SerializationMode.Element
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class CreateSelectionSetting

    ''' <summary>
    ''' SelectionID is written as Guid text; an XML without it reads as Guid.Empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SelectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SelectionName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Description As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordTypeName As String

    ''' <summary>
    ''' UseInQueryDesigner defaults to True, so only UseInQueryDesigner="false" is written, and a
    ''' missing attribute means True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(True), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public UseInQueryDesigner As Boolean = True

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public GroupName As String
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class RecordSecurityIDMapSetting

    ''' <summary>
    ''' FromRecordType and ToRecordType are plain strings written when not Nothing;
    ''' NotificationIDMapSetting below declares the same two attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FromRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ToRecordType As String
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class NotificationIDMapSetting

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FromRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ToRecordType As String
End Class
