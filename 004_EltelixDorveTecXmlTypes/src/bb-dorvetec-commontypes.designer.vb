Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum HtmlFieldPasteType
    Standard
    Power
    Basic
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum HtmlEditorType
    Basic
    Advanced
    SqlServerReport
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum FormUIComponentType
    DefaultUI
    CustomComponent
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum FormFieldDataType
    [String]
    [Integer]
    [Long]
    TinyInt
    [Date]
    Money
    [Decimal]
    [Boolean]
    Guid
    XML
    FuzzyDate
    MonthDay
    EmailAddress
    WebAddress
    Binary
    SmallInt
    HourMinute
    Year
    DateWithTimeOffset
    Time
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum FileFieldUploadType
    OnSave
    OnFieldValueChanged
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum ExportType
    none
    xml
    csv
    tiff
    pdf
    mhtml
    xls
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum ToastImportanceType
    Normal
    High
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum ConstraintType
    ForeignKey
    Format
    Unique
    Required
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum SelectionType
    Dynamic
    [Static]
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum DataFormExtensionRenderStyle
    Tab
    AfterParent
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum DataLastUpdatedSourceType
    OlapDataSource
    FormField
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype")>  _
Public Enum DockLocationType
    Bottom
    Top
    Right
    Left
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum QueryType
    AdhocQuery
    SmartQueryInstance
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum InstalledProductListOperators
    Any
    All
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum SerializationMode
    [Element]
    Attribute
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum IDSetJoinType
    Inner
    Left
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum IDSetJoinExecuteAsType
    Owner
    Caller
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum IDMapperSourceIDValueSource
    AppUserID
    ContextID
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum HtmlFieldUploadType
    OnSave
    OnFieldValueChanged
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum RequiredSecurityType
    DataForm
    DataList
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum ImpliedSecurityFeatureType
    Datalist
    RecordOperation
    DataFormSpec
    SearchList
    SimpleDataList
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum SecurityFeatureTypeDescriptor
    None
    Form
    DataList
    RecordOperation
    BusinessProcess
    Dashboard
    SearchList
    SimpleDataList
    Task
    SmartQuery
    AdHocQueryView
    BatchType
    AddCodeTableEntry
    UpdateCodeTableEntry
    DeleteCodeTableEntry
    Batch
    BatchTemplate
    Kpi
    MergeTask
    SmartField
    GlobalChange
    ReportParameter
    SystemPrivilege
    ConfigurationData
    BatchTemplateCustomize
    BatchProcessor
    Page
    MapEntity
    ExportDefinition
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Enum QueryViewRelationshipCardinalityType
    Auto
    OneToMany
    OneToOptionalMany
    OneToOne
    OneToOptionalOne
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum PageActionGroupRenderLocationType
    ExplorerBar
    Tab
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum RelationshipMapDataSourceType
    DataList
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum TableSpecFieldType
    BooleanField
    CodeTableField
    ComputedColumnField
    DateField
    DecimalField
    ForeignKeyField
    FuzzyDateField
    MonthDayField
    MemoField
    MoneyField
    NumberField
    SequenceField
    EnumField
    TextField
    XMLField
    EmailAddressField
    WebAddressField
    ImageField
    BinaryField
    HourMinuteField
    YearField
    EncryptedField
    GuidField
    HierarchyField
    RowVersionField
    DateWithTimeOffsetField
    TimeField
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataSourceType
    DataList
    DataForm
    CustomUIModel
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetMoreLinkType
    ShowPage
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataListActionDescriptorType
    ShowPage
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataListRenderStyleType
    Chart
    List
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataListActionContextType
    DataListField
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetMoreLinkActionContextType
    FormField
    UIWidgetContext
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetToolTipFieldMappingType
    DataListContextId
    DataListField
    StaticValue
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetMoreLinkShowPageActionParameterType
    FormField
    UIWidgetContext
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataListShowPageActionParameterType
    DataListField
    FormField
    UIWidgetContext
End Enum

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Enum UIWidgetDataListChartSeriesToolTipType
    ShowValue
    ShowDataForm
    ShowCustomUIModel
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Enum SectionDisplayStyle
    Block
    Inline
    InlineBlock
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Enum LayoutModeType
    None
    TwoEqualColumns
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
Public Enum LegendDisplayStyle
    None
    Primary
    Good
    Warning
    Bad
    Inactive
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_codetable")>  _
Public Enum SortMethodType
    Alpha
    UserDefined
End Enum
