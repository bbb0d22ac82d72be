' Plain data classes and enumerations that XmlSerializer maps to catalog XML: query view columns
' and extensions, page definition parts, edit form templates, data list feeds and output fields,
' catalog assemblies and batch settings. Each type carries the namespace of its own schema area,
' so a type nested inside another area's element keeps its own namespace. Nested objects form the
' document tree, and serializer attributes decide whether each public field becomes a child
' element, an attribute or element text. Fields typed Object hold one of several types, chosen by
' element name. Fields with a DefaultValue are omitted on write when equal to it, and their
' initializers restore that value on read.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

#Region "Query View"

''' <summary>
''' A list column has a Name attribute and an optional CompositeColumn child element. When
''' CompositeColumn is Nothing, no child element is written.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewListBuilderColumn
    Public CompositeColumn As QueryViewListBuilderCompositeColumn
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
    ''' <summary>
    ''' DefaultValue(False) suppresses the attribute when it is False, so the attribute appears only
    ''' for True. Reading an element without it leaves False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsDefaultColumn As Boolean = False
End Class

''' <summary>
''' Groups several output fields under one caption. OutputFields is written as an OutputFields
''' wrapper element with one OutputField child per entry.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewListBuilderCompositeColumn
    ''' <summary>
    ''' Because IsNullable is False, Nothing entries in the array are not written. A Nothing array
    ''' writes no wrapper element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=False)> _
    Public OutputFields() As QueryViewListBuilderCompositeColumnOutputField
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String
    ''' <summary>
    ''' An empty key equals the default and is left out on write. The initializer keeps the field
    ''' empty rather than Nothing after reading an element without the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewListBuilderCompositeColumnOutputField
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
End Class

''' <summary>
''' A field added by a query view extension: its source is either a select clause or a table field,
''' and OutputField is a separate child element.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewSpecExtensionAddField
    ''' <summary>
    ''' Holds one of two types. On read, the element name (SelectClause or TableField) decides the
    ''' runtime type; on write, the runtime type decides the element name. Assigning any other type
    ''' makes serialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SelectClause", GetType(QueryViewSpecExtensionSelectClause)), _
     System.Xml.Serialization.XmlElementAttribute("TableField", GetType(QueryViewSpecExtensionTableField))> _
    Public Item As Object
    Public OutputField As QueryViewOutputField
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewSpecExtensionSelectClause
    ''' <summary>
    ''' AliasAs becomes an attribute, while the clause itself is the element's text content.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AliasAs As String
    ''' <summary>
    ''' The array keeps every text node found inside the element. Join the entries to get the whole
    ''' clause back.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Text() As String
End Class

''' <summary>
''' All three values are attributes, so a field left as Nothing simply drops its attribute from the
''' output.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewSpecExtensionTableField
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TableNameOrAlias As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FieldName As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AliasAs As String
End Class

''' <summary>
''' Identifies a field by name or alias through one attribute, with no child elements.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewSpecExtensionRemoveField
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FieldNameOrAlias As String
End Class
#End Region

#Region "Data Form Templates"
''' <summary>
''' Only a Url attribute. This type sits in the common-types namespace, not the namespace of the
''' query view types above.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Class ColumnTemplates
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Url As String
End Class
#End Region

#Region "Page Definition"
''' <summary>
''' A Section child plus attributes. ID is a Guid value type with no Specified flag, so it is always
''' written, even when never assigned.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class DockedPageSection
    Public Section As SectionType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid
    ''' <summary>
    ''' The attribute is omitted when the caption equals "Details", and a missing attribute reads
    ''' back as "Details" through the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("Details")> _
    Public Caption As String = "Details"
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ImageKey As String
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""
    ''' <summary>
    ''' AutoDisplay is a string, not a Boolean, so any text is kept as given. Only the exact text
    ''' "false" matches the default and is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("false")> _
    Public AutoDisplay As String = "false"
End Class

''' <summary>
''' PageID, TabID and ContextID are plain strings, so reading does no Guid format check on them. ID
''' is a Guid and must parse as one.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class ContextLink
    Public Caption As ContextLinkCaption
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageID As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TabID As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ContextID As String
    ''' <summary>
    ''' The default check compares strings exactly. "True" is omitted, while "true" in lower case
    ''' differs from the default and is written out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("True")> _
    Public Visible As String = "True"
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ImageKey As String
End Class

''' <summary>
''' Label and the resource keys are attributes, and Value becomes the element's own text, so the
''' caption mixes attributes with text content.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class ContextLinkCaption
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Label As String
    ''' <summary>
    ''' Both resource keys use the empty-string default: they are omitted when empty and read back
    ''' as empty when the attribute is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public LabelResourceKey As String = ""
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String
End Class

''' <summary>
''' A choice between an ExplorerBar element and a Tab element, resolved by element name like the
''' other Object-typed items.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class PageActionGroupRenderLocation
    <System.Xml.Serialization.XmlElementAttribute("ExplorerBar", GetType(PageActionGroupRenderLocationExplorerBar)), _
     System.Xml.Serialization.XmlElementAttribute("Tab", GetType(PageActionGroupRenderLocationTab))> _
    Public Item As Object
End Class

''' <summary>
''' Has no members. Writing an ExplorerBar element is the whole information it carries.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class PageActionGroupRenderLocationExplorerBar
End Class

''' <summary>
''' A tab location, identified by the tab's Guid attribute, which is always written.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_pagedefinition")> _
Public Class PageActionGroupRenderLocationTab
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid
End Class

#End Region

#Region "Catalog Form Template"
''' <summary>
''' Pairs the load and save implementations of an edit form as two child elements. Either one is
''' omitted when Nothing.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_editdataformtemplate")> _
Public Class SPEditDataForm
    Public LoadImplementation As SPCatalogImplementation
    Public SaveImplementation As SPUpdateDataForm
End Class
#End Region

#Region "Data List"
''' <summary>
''' Channel and Item are child elements, and style is an attribute.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListRSSFeedType
    Public Channel As RSSChannelType
    Public Item As RSSItemType
    ''' <summary>
    ''' The style attribute is written only when it differs from feed. A missing attribute reads
    ''' back as feed through the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(RSSFeedType.feed)> _
    Public style As RSSFeedType = RSSFeedType.feed
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class RSSChannelType
    ''' <summary>
    ''' ViewDataFormID is written only when ViewDataFormIDSpecified is True, and after reading, the
    ''' flag shows whether the element was present. Setting the Guid without setting the flag drops
    ''' it on write.
    ''' </summary>
    Public ViewDataFormID As System.Guid
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ViewDataFormIDSpecified As Boolean
    Public Title As FormattedStringType
    Public Description As FormattedStringType
    Public Author As FormattedStringType
    Public Image As RSSImage
    ''' <summary>
    ''' Groups and Categories each write a wrapper element holding Group or Category children.
    ''' Nothing entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Group", IsNullable:=False)> _
    Public Groups() As FeedGroupType
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=False)> _
    Public Categories() As FormattedStringType
End Class

''' <summary>
''' FieldArguments becomes a FieldArguments wrapper of Field elements holding names as text. Caption
''' and ResourceKey are attributes.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class FormattedStringType
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=False)> _
    Public FieldArguments() As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ResourceKey As String
End Class

''' <summary>
''' ImageKey, Title and Description are child elements, while Height and Width are attributes.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class RSSImage
    Public ImageKey As String
    Public Title As FormattedStringType
    Public Description As FormattedStringType
    ''' <summary>
    ''' Height and Width are written only when their Specified flags are True. For example, Width =
    ''' 88 with WidthSpecified left False produces no width attribute, and the value is lost on a
    ''' round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Height As Integer
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public HeightSpecified As Boolean
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Width As Integer
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public WidthSpecified As Boolean
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class FeedGroupType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Field As String
End Class

''' <summary>
''' IDField and PublicationDateField are child elements whose text is a field name. Title, Author
''' and Categories reuse FormattedStringType.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class RSSItemType
    Public IDField As String
    Public Title As FormattedStringType
    Public PublicationDateField As String
    Public DefaultLink As ItemLink
    Public DescriptionRenderer As RSSDescriptionRenderer
    Public Author As FormattedStringType
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=False)> _
    Public Categories() As FormattedStringType
End Class

''' <summary>
''' PageID has no Specified flag and is always written. TabID is written only when TabIDSpecified is
''' True, so a link can name a page without a tab.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class ItemLink
    Public ContextID As LinkContext
    Public PageID As System.Guid
    Public TabID As System.Guid
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public TabIDSpecified As Boolean
End Class

''' <summary>
''' The context is either a String written as ListField or an object written as ListContextID. Any
''' String placed in Item always serializes as ListField.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class LinkContext
    <System.Xml.Serialization.XmlElementAttribute("ListField", GetType(String)), _
     System.Xml.Serialization.XmlElementAttribute("ListContextID", GetType(PageContext))> _
    Public Item As Object
End Class

''' <summary>
''' RendererType is omitted while it equals DefaultRenderer. CustomComponentID is a separate
''' element, written whenever it is not Nothing, whatever RendererType holds.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class RSSDescriptionRenderer
    Public CustomComponentID As ComponentIdentifier
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(RSSDescriptionRendererType.DefaultRenderer)> _
    Public RendererType As RSSDescriptionRendererType = RSSDescriptionRendererType.DefaultRenderer
End Class

''' <summary>
''' Both parameters are child elements with text content, not attributes.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListFeedAlertType
    Public DataWindowOpenParameter As String
    Public DataWindowCloseParameter As String
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListTaskReminderAlertType
    ''' <summary>
    ''' ReminderTableName is an attribute and is left out when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReminderTableName As String
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListSpecSiteSecurity
    ''' <summary>
    ''' TableName and ColumnName are both attributes and are dropped when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TableName As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ColumnName As String
End Class
#End Region

#Region "Catalog Items"

''' <summary>
''' XML stores member names, so adding members in the middle keeps existing XML readable but shifts
''' the numeric values. ShowPage is 4 now, and code that persists the integer would read a different
''' member. Renaming a member makes XML with the old name fail to read.
''' </summary>
<System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum ActionItemType
    ExecuteCLRAction
    ExecuteRecordOperation
    ShowAddDataForm
    ShowDataForm
    ShowPage
    ShowReport
    StartBusinessProcess
    ActionGroup
    BrowseQueryResults
    RunBusinessProcess
    ExecuteCustomSectionMethod
    StartTaskWizard
    InvokeSectionModelAction
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum ActionQueryType
    ''' <summary>
    ''' None is member 0, so a field of this type that is never assigned holds None.
    ''' </summary>
    None
    AdHocQuery
    SmartQuery
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_shelloptions")> _
Public Enum AutoGetDeferredResultBehavior
    ''' <summary>
    ''' UseSessionSetting is member 0 and is therefore the value of any unset field of this type.
    ''' </summary>
    UseSessionSetting
    WaitForOriginalResult
    AutoGetDeferredResult
End Enum

''' <summary>
''' Four members map to XML text with a space or hyphen; for example, SeaGreen is written as "Sea
''' Green". Reading the bare member name "SeaGreen" fails, because only the mapped text is accepted.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_calendar")> _
Public Enum CalendarDataSourceColorType
    Yellow
    Coral
    Lilac
    Periwinkle
    Turquoise
    <System.Xml.Serialization.XmlEnumAttribute("Sea Green")> _
    SeaGreen
    Khaki
    <System.Xml.Serialization.XmlEnumAttribute("Yellow-Orange")> _
    YellowOrange
    Mauve
    Blue
    Tan
    Violet
    Purple
    <System.Xml.Serialization.XmlEnumAttribute("Royal Blue")> _
    RoyalBlue
    <System.Xml.Serialization.XmlEnumAttribute("Blue-Green")> _
    BlueGreen
    Green
    Orange
    Red
    Olive
    Brown
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_table")> _
Public Enum CardinalityEnumType
    ''' <summary>
    ''' ManyToOne is member 0, so an unset field of this type means ManyToOne.
    ''' </summary>
    ManyToOne
    OneToOne
End Enum

<System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum CatalogImplementationType
    ''' <summary>
    ''' SP is member 0 and is the value of any unset field of this type.
    ''' </summary>
    SP
    CLR
End Enum

<System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum CatalogItemType
    ''' <summary>
    ''' Appending new kinds at the end keeps the numeric values of existing members unchanged. For
    ''' example, TableSpec stays 15 only while the fifteen members above it keep their places.
    ''' </summary>
    AddDataFormTemplateSpec
    CodeTableSpec
    DataListSpec
    EditDataFormTemplateSpec
    FunctionalAreaSpec
    PackageSpec
    PageDefinitionSpec
    QueryViewSpec
    QueryViewSpecExtension
    ReportSpec
    SearchListSpec
    SimpleDataListSpec
    SmartQuerySpec
    SQLFunctionSpec
    SQLStoredProcedureSpec
    TableSpec
    TableSpecExtension
    TaskSpec
    TranslationFunctionSpec
    ViewDataFormTemplateSpec
    BatchTypeSpec
    IDMapperSpec
    BusinessProcessSpec
    RecordOperationSpec
    FlashDashSpec
    KpiSpec
    MergeTaskSpec
    SmartFieldSpec
    GlobalChangeSpec
    WebDashboardPageSpec
    SystemPrivilegeSpec
    ConfigurationDataSpec
    BatchTypeExtensionSpec
    MapEntitySpec
    DataFormAddInSpec
    WorkflowSpec
    CustomUIModelMetadata
    CalendarSpec
    RelationshipMapSpec
    UIWidgetSpec
    WorkflowInboxSpec
    SQLViewSpec
    TaskWizardSpec
    FeatureGroupSpec
    BatchTypeAddInSpec
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum CollectionFieldRenderStyle
    ''' <summary>
    ''' Default is a VB keyword, so it is bracketed here. The XML text is simply Default.
    ''' </summary>
    [Default]
    CheckBoxList
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Enum CollectionFieldViewMode
    ''' <summary>
    ''' Grid is member 0 and is the value of any unset field of this type.
    ''' </summary>
    Grid
    Repeater
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListParameterInfo
    ''' <summary>
    ''' Overrides the element namespace, so FormMetaData is qualified with bb_dorvetec_commontypes
    ''' instead of this type's bb_dorvetec_datalist.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData
    ''' <summary>
    ''' Written as a SummaryFields wrapper holding SummaryFieldID children, each with one ID as
    ''' text.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("SummaryFieldID", IsNullable:=False)> _
    Public SummaryFields() As String
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_datalist")> _
Public Class DataListOutputFieldType
    ''' <summary>
    ''' ValueList, CurrencyField and OutputFieldHiddenCondition are child elements in this type's
    ''' own namespace and are omitted when Nothing. The remaining members are attributes.
    ''' </summary>
    Public ValueList As FormFieldSimpleValueListDescriptor
    Public CurrencyField As CurrencyField
    ''' <summary>
    ''' Qualified with bb_dorvetec_commontypes, like FormMetaData above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public InstalledProductList As InstalledProductsType
    Public OutputFieldHiddenCondition As HiddenCondition
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FieldID As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String
    ''' <summary>
    ''' IsHidden, IsImageKey, DisplayBooleanAsCheck and DisplayDateAsDateTime follow the same
    ''' pattern: each is written only when True and reads back as False when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsHidden As Boolean = False
    ''' <summary>
    ''' DataType has neither a DefaultValue nor a Specified flag, so it is always written, holding
    ''' its zero member when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataType As FormFieldDataType
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDColumn As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsImageKey As Boolean = False
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ImageLinkField As String
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public DisplayBooleanAsCheck As Boolean = False
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public DisplayDateAsDateTime As Boolean = False
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public GroupCaptionField As String
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""
    ''' <summary>
    ''' Format uses the empty-string default: it is omitted when empty and reads back as empty when
    ''' absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
    Public Format As String = ""
    ''' <summary>
    ''' TextAlign is omitted while it equals Default, and a missing attribute reads back as Default
    ''' through the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(OutputFieldTextAlignType.[Default])> _
    Public TextAlign As OutputFieldTextAlignType = OutputFieldTextAlignType.[Default]
    ''' <summary>
    ''' Written only when DisplaySequenceSpecified is True. After reading, a False flag means no
    ''' sequence attribute was present, and DisplaySequence stays 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplaySequence As Integer
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public DisplaySequenceSpecified As Boolean
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CaptionSummaryFieldID As String
End Class

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_mergeconfiguration")> _
Public Class MergeTaskParameter
    ''' <summary>
    ''' A name and value pair, both held as attributes. Either one is left out when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Value As String
End Class

#End Region


#Region "Old to New Catalog format"

<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_cloudcatalog")> _
Public Class ClientAssembly
    ''' <summary>
    ''' AssemblyName is the only member and is written as an attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AssemblyName As String
End Class

<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_cloudcatalog")> _
Public Class AssemblyDependency
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AssemblyName As String
End Class

<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_cloudcatalog")> _
Public Class CatalogAssembly
    ''' <summary>
    ''' The array items have no explicit name, so entries are written as ClientAssembly elements
    ''' inside a ClientAssemblies wrapper. AssemblyDependencies works the same way with
    ''' AssemblyDependency elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public ClientAssemblies() As ClientAssembly
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public AssemblyDependencies() As AssemblyDependency
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AssemblyName As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Description As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Version As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public InfoURL As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Author As String
    ''' <summary>
    ''' DataType date writes only the calendar date, so any time of day is lost on a round trip. A
    ''' value equal to the declared default is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date"), System.ComponentModel.DefaultValueAttribute(GetType(Date), "1900-01-01")> _
    Public DateModified As Date
    ''' <summary>
    ''' Signed and RequiresCLRCode are written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public Signed As Boolean
    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public RequiresCLRCode As Boolean
End Class

''' <summary>
''' This is the document root. The empty root namespace leaves the root element unqualified, and the
''' element takes the class name because no other name is given. Its only child, CatalogDocument,
''' holds the content.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
Public Class CatalogDocumentElement
    Public CatalogDocument As CatalogDocument
End Class

#End Region

#Region "Business Processes"

''' <summary>
''' Unlike the other enums here, this one has no XML type attribute. ImageAndText is member 0, so it
''' is the value of any unset field.
''' </summary>
Public Enum ActionRenderStyleType
    ImageAndText
    Image
    Text
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_batchtype")> _
Public Enum BatchDuplicateRecordIdentifiedActionToPerformType
    ''' <summary>
    ''' Delete is member 0 and is the value of any unset field of this type.
    ''' </summary>
    Delete
    Update
End Enum

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_batchtype")> _
Public Enum BulkAddDuplicateRecordActionToPerformType
    ''' <summary>
    ''' Add is member 0, so an unset field of this type means Add rather than ThrowException or
    ''' RowMessage.
    ''' </summary>
    Add
    Update
    ThrowException
    RowMessage
End Enum

#End Region
