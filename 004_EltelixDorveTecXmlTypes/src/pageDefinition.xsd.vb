' Declares plain data classes that XmlSerializer maps to and from page-definition XML and several
' related vocabularies: shared common types, feature groups, tables and UI widgets. A field marked
' XmlAttribute becomes an attribute of its class's element, any other field becomes a child
' element, and an array marked XmlArrayItem becomes a wrapper element holding one named element
' per item. The namespace in each class's XmlType applies to the child elements that class
' declares, attributes stay unqualified, and fields whose items belong to another namespace name
' it explicitly. The classes hold no behavior and share no state; they only nest through fields,
' such as a UIWidgetSection holding a ParameterSection that holds field mappings. Where a field
' has a DefaultValue, the serializer leaves the attribute out when the field equals it, and an
' absent attribute leaves the field at its initializer, so the two must always agree.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Field names are used verbatim as XML attribute and element names, and the type is matched by
''' the bb_dorvetec_pagedefinition namespace. Renaming a field or changing the namespace breaks
''' reading of existing files.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class CalendarSection
    
    ''' <summary>
    ''' A Guid attribute with no Specified companion is written on every save, and text that does
    ''' not parse as a GUID makes deserialization throw rather than skip the section.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' DefaultDate is a String, so the serializer does no date parsing: whatever text the attribute
    ''' holds is kept as it is, any format check falls to code that reads the field, and an absent
    ''' attribute leaves Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DefaultDate As String
End Class

''' <summary>
''' Unlike DataFormSectionType and WebPageSection, a dashboard section is scrollable by default, so
''' a missing IsScrollable attribute means True here and False on those types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DashboardSection
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' The initializer and the DefaultValue are both True, so only IsScrollable="false" is ever
    ''' written. If just one of the two changed, a value equal to the DefaultValue would be dropped
    ''' on save and come back as the initializer's value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public IsScrollable As Boolean = true
End Class

''' <summary>
''' Holds an ID and two display flags, each flag written only when it is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DataFormSectionType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' Boolean attributes are read with XML Schema rules, so ShowBorder="1" reads as True and is
    ''' written back as "true", while a value such as "yes" makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ShowBorder As Boolean = false
    
    ''' <summary>
    ''' The default here is False, the opposite of DashboardSection, so copying a saved attribute
    ''' between the two types changes nothing, but copying the field declaration would.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public IsScrollable As Boolean = false
End Class

''' <summary>
''' Combines an ordered list of field mappings, written as child elements, with ID and
''' HideOwnFilters as attributes of the same element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSection
    
    ''' <summary>
    ''' Serialized as a FieldMappings wrapper with one FieldMapping child per item, in array order.
    ''' Nothing leaves the wrapper out, while an empty array writes an empty wrapper; on read, an
    ''' empty wrapper gives a zero-length array and a missing one leaves Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=false)>  _
    Public FieldMappings() As ParameterSectionFieldMapping
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' Written only when True; a section that shows its own filters carries no HideOwnFilters
    ''' attribute at all.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public HideOwnFilters As Boolean = false
End Class

''' <summary>
''' Pairs two child elements, ParameterField and DestinationField, each holding one text value; the
''' mapping itself carries no attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSectionFieldMapping
    
    ''' <summary>
    ''' Not marked as an attribute, so it becomes a child element named ParameterField; when the
    ''' field is Nothing the element is omitted, and reading such a mapping leaves this field
    ''' Nothing.
    ''' </summary>
    Public ParameterField As ParameterSectionFieldMappingField
    
    Public DestinationField As ParameterSectionFieldMappingField
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ParameterSectionFieldMappingField
    
    ''' <summary>
    ''' XmlText makes Value the element's own text, so
    ''' &lt;DestinationField&gt;Amount&lt;/DestinationField&gt; reads into Value = "Amount"; any
    ''' attributes or child elements on that element are ignored on read.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Value As String
End Class

''' <summary>
''' A required column is identified only by its Name attribute; nothing here checks that names are
''' unique or non-empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ListBuilderRequiredColumn
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
End Class

''' <summary>
''' Holds a single render style, and StandardView is the only element name this class accepts for
''' it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ListBuilderRenderStyleType
    
    ''' <summary>
    ''' The element is named StandardView, not Item; a child of any other name inside the render
    ''' style is skipped on read and leaves this field Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("StandardView")>  _
    Public Item As StandardViewDataListRenderStyle
End Class

''' <summary>
''' Carries nothing but an ID attribute; any other attribute on the element is ignored when reading
''' and therefore lost when the object is saved again.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RelationshipMapSection
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
End Class

''' <summary>
''' Report display options are attributes with mixed defaults: the toolbar is on unless turned off,
''' while the prompt area, document map and auto load stay off unless turned on.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ReportSectionType
    
    ''' <summary>
    ''' Items are named ParameterValue and are qualified with bb_dorvetec_commontypes, not with
    ''' this type's bb_dorvetec_pagedefinition namespace. The ParameterValues wrapper itself stays
    ''' in bb_dorvetec_pagedefinition. Changing either namespace stops existing files from
    ''' matching, and unmatched items are silently skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public ParameterValues() As ParameterValueDescriptor
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public DisplayPromptArea As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public DisplayDocumentMap As Boolean = false
    
    ''' <summary>
    ''' A report section with no DisplayToolbar attribute reads as True, and saving one whose
    ''' toolbar flag is True writes no attribute, so only DisplayToolbar="false" appears in files.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public DisplayToolbar As Boolean = true
    
    ''' <summary>
    ''' HistoryID has no DefaultValue: Nothing omits the attribute, an empty string writes
    ''' HistoryID="", and reading those two cases gives back Nothing and an empty string
    ''' respectively.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public HistoryID As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public AutoLoad As Boolean = false
End Class

''' <summary>
''' Places a widget: its static parameter values and an optional ParameterSection are child
''' elements, while ID and the two layout flags are attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class UIWidgetSection
    
    ''' <summary>
    ''' Child element named StaticParameters whose content is defined by ParameterValueObjectList;
    ''' it is omitted when the field is Nothing.
    ''' </summary>
    Public StaticParameters As ParameterValueObjectList
    
    ''' <summary>
    ''' The field and its type share a name, so the child element is ParameterSection, carrying the
    ''' FieldMappings wrapper and the ID and HideOwnFilters attributes declared on that type.
    ''' </summary>
    Public ParameterSection As ParameterSection
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ShowBorder As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public AutoHeight As Boolean = false
End Class

''' <summary>
''' Points at a URL and may carry desktop browser options; it has no ID attribute, unlike the other
''' section types here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class WebPageSection
    
    ''' <summary>
    ''' An absent WinUIOptions element leaves this field Nothing rather than an object holding the
    ''' defaults declared on WebPageSectionWinUIOptions, so code that reads the options has to allow
    ''' for Nothing.
    ''' </summary>
    Public WinUIOptions As WebPageSectionWinUIOptions
    
    ''' <summary>
    ''' Url is plain text; it is not parsed or checked on read, so a malformed value loads without
    ''' error.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Url As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public IsScrollable As Boolean = false
End Class

''' <summary>
''' Eight browser switches, each written only when it differs from its default, so a new object with
''' none of them changed serializes to an empty WinUIOptions element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class WebPageSectionWinUIOptions
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowNavigation As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowWebBrowserDrop As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public IsWebBrowserContextMenuEnabled As Boolean = true
    
    ''' <summary>
    ''' Off by default, so ScriptErrorsSuppressed="true" is the only form this attribute takes in
    ''' saved files.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ScriptErrorsSuppressed As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public ScrollBarsEnabled As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public WebBrowserShortcutsEnabled As Boolean = true
    
    ''' <summary>
    ''' Default False like the two flags around it; the True-default switches above and these
    ''' False-default ones must keep their initializer and DefaultValue in step one by one.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public UseHttpGetAndLoadManually As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ProvideCredentialsFromLogin As Boolean = false
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DependentSectionType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
End Class

''' <summary>
''' Adds a PageTab at a position given by Sequence; the tab is a child element named Tab and the
''' position is an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AddTabDescriptor
    
    Public Tab As PageTab
    
    ''' <summary>
    ''' A Sequence of 0 is the default and is not written, so a descriptor with Sequence 0 and one
    ''' with no Sequence attribute read back the same. Any Integer is accepted, and text outside
    ''' Integer range makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Sequence As Integer = 0
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageDisplayZoneType
    
    ''' <summary>
    ''' Written as a Sections wrapper with Section children that each hold only an ID, so the zone
    ''' lists its sections by reference, in array order, rather than embedding them.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Section", IsNullable:=false)>  _
    Public Sections() As PageDisplayZoneSectionType
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword; both the field and the XML attribute are named
    ''' Class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public [Class] As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Caption As String
    
    ''' <summary>
    ''' Because the default is an empty string, an absent attribute reads as an empty string rather
    ''' than Nothing, and neither an empty key nor a Nothing key is written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public CaptionResourceKey As String = ""
End Class

''' <summary>
''' Identifies one section within a zone by its ID and nothing else.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageDisplayZoneSectionType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
End Class

''' <summary>
''' Carries an optional ID, display attributes and an AddAction child element; Visible is held as
''' text rather than a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterOrAddPageActionGroupDescriptor
    
    Public AddAction As AddActionDescriptor
    
    ''' <summary>
    ''' Written only while IDSpecified is True; assigning ID without also setting that flag leaves
    ''' it out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    ''' <summary>
    ''' XmlIgnore keeps IDSpecified out of the XML, while the serializer pairs it with ID by name:
    ''' it decides whether ID is written, and reading sets it to True when the ID attribute is
    ''' present. Renaming either field breaks that pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public IDSpecified As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Caption As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ImageKey As String
    
    ''' <summary>
    ''' Unlike CaptionResourceKey on PageDisplayZoneType, this key has no empty-string default, so
    ''' an absent attribute reads as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CaptionResourceKey As String
    
    ''' <summary>
    ''' Visible is compared as text: "True" is omitted on write, but "true" or "False" is written
    ''' verbatim. The serializer does no Boolean parsing here, so interpreting the text, case
    ''' included, falls to whoever reads the field.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Visible As String = "True"
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageExpressionForm
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataFormInstanceID As System.Guid
End Class

''' <summary>
''' Declares only attributes, so its commontypes namespace affects no child element names; both
''' values are plain strings that are not checked against anything on read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SpecDependency
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CatalogAssembly As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CatalogItem As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ImpliedSecurity
    
    ''' <summary>
    ''' An enum attribute is written as the member name and has no default here, so it is always
    ''' written; on read the text must match a member name exactly, case included, or
    ''' deserialization throws.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Type As ImpliedSecurityFeatureType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
End Class

''' <summary>
''' Has no named members, so it keeps whatever tags a file carries rather than a fixed set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class MetaTags
    
    ''' <summary>
    ''' Every child element of MetaTags is captured here and written back in array order, so
    ''' arbitrary tags survive a load followed by a save.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Any() As System.Xml.XmlElement
    
    ''' <summary>
    ''' Likewise every attribute on the MetaTags element is collected here and written back on save.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public AnyAttr() As System.Xml.XmlAttribute
End Class

''' <summary>
''' A folder is named by its Path attribute and may carry an installed product list; it has no ID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Public Class FeatureGroupFolder
    
    ''' <summary>
    ''' This element is qualified with bb_dorvetec_commontypes even though its owner is in
    ''' bb_dorvetec_featuregroup. An InstalledProductList in the featuregroup namespace will not
    ''' bind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
    Public InstalledProductList As InstalledProductsType
    
    ''' <summary>
    ''' Kept as text; separators and casing are not normalized when read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Path As String
End Class

''' <summary>
''' Names one feature by its type and ID, both attributes and both always written because neither
''' has a default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Public Class FeatureGroupFeature
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FeatureType As FeatureGroupFeatureType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FeatureID As System.Guid
End Class

''' <summary>
''' Describes a table index: key columns and included columns are two separate wrappers of named
''' fields, and uniqueness and clustering are flags written only when True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexType
    
    ''' <summary>
    ''' An IndexFields wrapper with IndexField items; array order is preserved on both write and
    ''' read.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IndexField", IsNullable:=false)>  _
    Public IndexFields() As IndexFieldType
    
    ''' <summary>
    ''' IncludeField items carry only a name and no direction, unlike the key fields above.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IncludeField", IsNullable:=false)>  _
    Public IncludeFields() As IndexIncludeFieldType
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public IsUnique As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public IsClustered As Boolean = false
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexFieldType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' The DefaultValue is given as a number while the initializer names an enum member; if the two
    ''' ever denote different members, a field equal to the DefaultValue is dropped on save and
    ''' reads back as the initializer's member.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Direction As DirectionEnumType = DirectionEnumType.ASC
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexIncludeFieldType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
End Class

''' <summary>
''' A named SQL text with an enabled flag and a description, where only the SQL is a child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class Trigger
    
    ''' <summary>
    ''' An element rather than an attribute, so the SQL is the element's text; characters such as
    ''' &lt; and &amp; are escaped on write and unescaped on read.
    ''' </summary>
    Public CreateTriggerSQL As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String
    
    ''' <summary>
    ''' Default True, so only Enabled="false" appears in saved files, and a trigger element without
    ''' the attribute reads as enabled.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Enabled As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Description As String
End Class

''' <summary>
''' Same shape as ImpliedSecurity but typed with a different enum for Type, so the same Type text
''' may be valid in one and make deserialization fail in the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class RequiredSecurity
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Type As RequiredSecurityType
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
End Class

''' <summary>
''' A widget data source identified by a UIModel component element rather than an ID; it shares the
''' SettingsOptions and LinkActions layout with UIWidgetDataFormDataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetCustomUIModelDataSource
    
    Public UIModel As ComponentIdentifier
    
    Public SettingsOptions As UIWidgetDataFormSettingsOptions
    
    ''' <summary>
    ''' A LinkActions wrapper with LinkAction items; the data-form source and the chart tooltip type
    ''' use the same mapping, so changing UIWidgetDataFormLinkAction affects all three.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public LinkActions() As UIWidgetDataFormLinkAction
    
    ''' <summary>
    ''' Held as text, so unlike the Guid IDs it is not parsed or validated on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TitleFieldID As String
End Class

''' <summary>
''' Groups the fields listed under SettingsFields with the triggers under SaveSettingsTriggers; both
''' are child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormSettingsOptions
    
    ''' <summary>
    ''' The wrapper is SettingsFields and each item element is SettingsField, holding only a FieldID
    ''' attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("SettingsField", IsNullable:=false)>  _
    Public SettingsFields() As UIWidgetField
    
    Public SaveSettingsTriggers As UIWidgetDataFormSaveSettingsTriggers
End Class

''' <summary>
''' Refers to a field by a string FieldID; the same type serves both settings fields and trigger
''' fields, which differ only in their item element name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetField
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FieldID As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormSaveSettingsTriggers
    
    ''' <summary>
    ''' A TriggerActions wrapper with TriggerAction items, kept separate from the TriggerFields
    ''' wrapper even though both sit in the same parent.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerAction", IsNullable:=false)>  _
    Public TriggerActions() As UIWidgetAction
    
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerField", IsNullable:=false)>  _
    Public TriggerFields() As UIWidgetField
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetAction
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ActionID As String
End Class

''' <summary>
''' Targets a page and a tab by ID and carries its context and parameters as child elements; both
''' IDs are always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkShowPageActionDescriptor
    
    Public ActionContext As UIWidgetMoreLinkActionContext
    
    Public ActionParameters As UIWidgetMoreLinkShowPageActionParameters
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PageID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TabID As System.Guid
End Class

''' <summary>
''' The whole context is the element's text content, read into Value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkFormFieldActionContext
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Value As String
End Class

''' <summary>
''' Has no members, so it serializes as an empty element, and anything inside that element is
''' ignored on read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetActionContext
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkShowPageActionParameters
    
    ''' <summary>
    ''' XmlElement on an array means no wrapper: each item is an ActionParameter element placed
    ''' directly inside ActionParameters in array order, beside the PageSectionID attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ActionParameter")>  _
    Public ActionParameter() As UIWidgetMoreLinkShowPageActionParameter
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PageSectionID As System.Guid
End Class

''' <summary>
''' Uses the same settings and link layout as the custom UI model source, but is identified by a
''' Guid ID instead of a UIModel element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormDataSource
    
    Public SettingsOptions As UIWidgetDataFormSettingsOptions
    
    <System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public LinkActions() As UIWidgetDataFormLinkAction
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TitleFieldID As String
End Class

''' <summary>
''' A list data source with render style and filter options as child elements, a Guid ID and a text
''' TitleFieldID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListDataSource
    
    Public RenderStyle As UIWidgetDataListRenderStyle
    
    Public FilterOptions As UIWidgetDataListFilterOptions
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public TitleFieldID As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartRenderStyle
    
    ''' <summary>
    ''' The field is ChartSeries but each item element is Series, so the XML holds ChartSeries
    ''' containing Series elements; renaming the field renames the wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Series", IsNullable:=false)>  _
    Public ChartSeries() As UIWidgetDataListChartSeriesItem
    
    Public DataFormatter As ComponentIdentifier
    
    Public CategoryLinkAction As UIWidgetDataListChartCategoryActionType
    
    ''' <summary>
    ''' Same rule as Direction on IndexFieldType: the numeric DefaultValue and the Bar initializer
    ''' must denote the same member, or a chart set to the DefaultValue's member would reload as
    ''' Bar.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public ChartType As UIWidgetDataListChartType = UIWidgetDataListChartType.Bar
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CategoryFieldID As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ShowLegend As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public DisplayEmptySeries As Boolean = false
    
    ''' <summary>
    ''' Another numeric default paired with a named initializer, so the same agreement with Show is
    ''' required.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public GridDisplayStyle As UIWidgetDataListChartGridDisplayStyle = UIWidgetDataListChartGridDisplayStyle.Show
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public HideChartBorder As Boolean = false
End Class

''' <summary>
''' One chart series: an optional ToolTip child element, the value field it plots, and display
''' options written only when they differ from their defaults.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartSeriesItem
    
    Public ToolTip As UIWidgetDataListChartSeriesToolTip
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ValueFieldID As String
    
    ''' <summary>
    ''' A series whose Color equals the numeric DefaultValue is not written, and an absent Color
    ''' reads as the initializer's member, so the number and the initializer must stay the same
    ''' member.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(8)>  _
    Public Color As UIWidgetDataListChartSeriesColorType = UIWidgetDataListChartSeriesColorType.Orange
    
    ''' <summary>
    ''' Same pairing as Color: the numeric DefaultValue and the Medium initializer must agree.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(2)>  _
    Public PointSize As UIWidgetDataListChartSeriesPointSize = UIWidgetDataListChartSeriesPointSize.Medium
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ShowPoints As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public ShowLabelAsValue As Boolean = false
End Class

''' <summary>
''' A tooltip driven by a UIModel element, with default-value field mappings and link actions
''' written as child wrappers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListChartSeriesCustomUIModelToolTip
    
    Public UIModel As ComponentIdentifier
    
    ''' <summary>
    ''' This is written as a DefaultValueFieldMappings wrapper with FieldMapping children. Its
    ''' item name matches ParameterSection's, but the namespace here is bb_dorvetec_uiwidget.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=false)>  _
    Public DefaultValueFieldMappings() As UIWidgetDataListFormToolTipFieldMapping
    
    <System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public LinkActions() As UIWidgetDataFormLinkAction
End Class
