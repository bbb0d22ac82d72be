Option Strict On
Option Explicit On



'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_shelloptions")>  _
Public Enum AutoGetDeferredResultBehavior
    
    '''<remarks/>
    UseSessionSetting
    
    '''<remarks/>
    WaitForOriginalResult
    
    '''<remarks/>
    AutoGetDeferredResult
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Enum BatchDuplicateRecordIdentifiedActionToPerformType
    
    '''<remarks/>
    Delete
    
    '''<remarks/>
    Update
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum BatchMessageType
    
    '''<remarks/>
    GeneralError
    
    '''<remarks/>
    DuplicateRecordError
    
    '''<remarks/>
    AddressValidationError
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Enum BulkAddDuplicateRecordActionToPerformType
    
    '''<remarks/>
    Add
    
    '''<remarks/>
    Update
    
    '''<remarks/>
    ThrowException
    
    '''<remarks/>
    RowMessage
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Enum CalendarDataSourceColorType
    
    '''<remarks/>
    Yellow
    
    '''<remarks/>
    Coral
    
    '''<remarks/>
    Lilac
    
    '''<remarks/>
    Periwinkle
    
    '''<remarks/>
    Turquoise
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Sea Green")>  _
    SeaGreen
    
    '''<remarks/>
    Khaki
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Yellow-Orange")>  _
    YellowOrange
    
    '''<remarks/>
    Mauve
    
    '''<remarks/>
    Blue
    
    '''<remarks/>
    Tan
    
    '''<remarks/>
    Violet
    
    '''<remarks/>
    Purple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Royal Blue")>  _
    RoyalBlue
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Blue-Green")>  _
    BlueGreen
    
    '''<remarks/>
    Green
    
    '''<remarks/>
    Orange
    
    '''<remarks/>
    Red
    
    '''<remarks/>
    Olive
    
    '''<remarks/>
    Brown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Enum CalendarDefaultValueSourceType
    
    '''<remarks/>
    StartDate
    
    '''<remarks/>
    StartTime
    
    '''<remarks/>
    EndDate
    
    '''<remarks/>
    EndTime
    
    '''<remarks/>
    UnitID
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Enum CalendarDefaultView
    
    '''<remarks/>
    Day
    
    '''<remarks/>
    Month
    
    '''<remarks/>
    Week
    
    '''<remarks/>
    Unit
    
    '''<remarks/>
    Year
    
    '''<remarks/>
    Timeline
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Enum CalendarWeekViewMode
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("7 day")>  _
    Item7day
    
    '''<remarks/>
    Auto
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Enum CardinalityEnumType
    
    '''<remarks/>
    ManyToOne
    
    '''<remarks/>
    OneToOne
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum CatalogImplementationType
    
    '''<remarks/>
    SP
    
    '''<remarks/>
    CLR
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum CatalogItemType
    
    '''<remarks/>
    AddDataFormTemplateSpec
    
    '''<remarks/>
    CodeTableSpec
    
    '''<remarks/>
    DataListSpec
    
    '''<remarks/>
    EditDataFormTemplateSpec
    
    '''<remarks/>
    FunctionalAreaSpec
    
    '''<remarks/>
    PackageSpec
    
    '''<remarks/>
    PageDefinitionSpec
    
    '''<remarks/>
    QueryViewSpec
    
    '''<remarks/>
    QueryViewSpecExtension
    
    '''<remarks/>
    ReportSpec
    
    '''<remarks/>
    SearchListSpec
    
    '''<remarks/>
    SimpleDataListSpec
    
    '''<remarks/>
    SmartQuerySpec
    
    '''<remarks/>
    SQLFunctionSpec
    
    '''<remarks/>
    SQLStoredProcedureSpec
    
    '''<remarks/>
    TableSpec
    
    '''<remarks/>
    TableSpecExtension
    
    '''<remarks/>
    TaskSpec
    
    '''<remarks/>
    TranslationFunctionSpec
    
    '''<remarks/>
    ViewDataFormTemplateSpec
    
    '''<remarks/>
    BatchTypeSpec
    
    '''<remarks/>
    IDMapperSpec
    
    '''<remarks/>
    BusinessProcessSpec
    
    '''<remarks/>
    RecordOperationSpec
    
    '''<remarks/>
    FlashDashSpec
    
    '''<remarks/>
    KpiSpec
    
    '''<remarks/>
    MergeTaskSpec
    
    '''<remarks/>
    SmartFieldSpec
    
    '''<remarks/>
    GlobalChangeSpec
    
    '''<remarks/>
    WebDashboardPageSpec
    
    '''<remarks/>
    SystemPrivilegeSpec
    
    '''<remarks/>
    ConfigurationDataSpec
    
    '''<remarks/>
    BatchTypeExtensionSpec
    
    '''<remarks/>
    MapEntitySpec
    
    '''<remarks/>
    DataFormAddInSpec
    
    '''<remarks/>
    WorkflowSpec
    
    '''<remarks/>
    CustomUIModelMetadata
    
    '''<remarks/>
    CalendarSpec
    
    '''<remarks/>
    RelationshipMapSpec
    
    '''<remarks/>
    UIWidgetSpec
    
    '''<remarks/>
    WorkflowInboxSpec
    
    '''<remarks/>
    SQLViewSpec
    
    '''<remarks/>
    TaskWizardSpec
    
    '''<remarks/>
    FeatureGroupSpec
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum CollectionFieldRenderStyle
    
    '''<remarks/>
    [Default]
    
    '''<remarks/>
    CheckBoxList
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum CompareType
    
    '''<remarks/>
    None
    
    '''<remarks/>
    [And]
    
    '''<remarks/>
    [Or]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ComparisonOperator
    
    '''<remarks/>
    EqualTo
    
    '''<remarks/>
    NotEqualTo
    
    '''<remarks/>
    GreaterThan
    
    '''<remarks/>
    GreaterThanOrEqualTo
    
    '''<remarks/>
    LessThan
    
    '''<remarks/>
    LessThanOrEqualTo
    
    '''<remarks/>
    OneOf
    
    '''<remarks/>
    NotOneOf
    
    '''<remarks/>
    Between
    
    '''<remarks/>
    NotBetween
    
    '''<remarks/>
    IsLike
    
    '''<remarks/>
    NotLike
    
    '''<remarks/>
    BeginsWith
    
    '''<remarks/>
    DoesNotBeginWith
    
    '''<remarks/>
    Contains
    
    '''<remarks/>
    DoesNotContain
    
    '''<remarks/>
    SoundsLike
    
    '''<remarks/>
    Under
    
    '''<remarks/>
    NotUnder
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum ConstraintType
    
    '''<remarks/>
    ForeignKey
    
    '''<remarks/>
    Format
    
    '''<remarks/>
    Unique
    
    '''<remarks/>
    Required
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum CreditCardVaultStatus
    
    '''<remarks/>
    Success
    
    '''<remarks/>
    Fail
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum CurrencyExchangeRateLookupType
    
    '''<remarks/>
    Corporate
    
    '''<remarks/>
    DailyAndCorporate
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum CurrencyExchangeRateType
    
    '''<remarks/>
    Corporate
    
    '''<remarks/>
    Daily
    
    '''<remarks/>
    Spot
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum CurrencyRoundingType
    
    '''<remarks/>
    HalfRoundsAwayFromZero
    
    '''<remarks/>
    HalfRoundsToNearestEvenNumber
    
    '''<remarks/>
    Round1DigitToNearestMultipleOf5
    
    '''<remarks/>
    Round2DigitsToNearestMultipleOf50
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum DataFormCatalogItemTypes
    
    '''<remarks/>
    DataFormInstance
    
    '''<remarks/>
    DataListFilter
    
    '''<remarks/>
    SearchFilter
    
    '''<remarks/>
    SmartQuery
    
    '''<remarks/>
    BusinessProcessForm
    
    '''<remarks/>
    Kpi
    
    '''<remarks/>
    SmartFieldForm
    
    '''<remarks/>
    MergeTask
    
    '''<remarks/>
    GlobalChangeForm
    
    '''<remarks/>
    ReportParameterForm
    
    '''<remarks/>
    QueryParameterForm
    
    '''<remarks/>
    ConfigurationDataForm
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum DataFormErrorCode
    
    '''<remarks/>
    GeneralError
    
    '''<remarks/>
    InvalidFieldID
    
    '''<remarks/>
    InsufficientFields
    
    '''<remarks/>
    InvalidFieldValue
    
    '''<remarks/>
    ConcurrencyViolation
    
    '''<remarks/>
    RecordNotFound
    
    '''<remarks/>
    BBPSGatewayProcessingFailure
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum DataFormExtensionRenderStyle
    
    '''<remarks/>
    Tab
    
    '''<remarks/>
    AfterParent
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum DataFormInvalidFieldReason
    
    '''<remarks/>
    RequiredFldMissing
    
    '''<remarks/>
    DataTooLong
    
    '''<remarks/>
    InvalidDataFormat
    
    '''<remarks/>
    ValueGreaterThanMax
    
    '''<remarks/>
    ValueLessThanMin
    
    '''<remarks/>
    DataNotUnique
    
    '''<remarks/>
    InvalidCodeTableEntry
    
    '''<remarks/>
    DBForeignKeyFailure
    
    '''<remarks/>
    DBConstraintFailure
    
    '''<remarks/>
    CustomException
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum DataFormMode
    
    '''<remarks/>
    View
    
    '''<remarks/>
    Edit
    
    '''<remarks/>
    Add
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Enum DataListDefaultGroupSort
    
    '''<remarks/>
    Ascending
    
    '''<remarks/>
    Descending
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Enum DataListDetailDockStyle
    
    '''<remarks/>
    Bottom
    
    '''<remarks/>
    Right
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum DataListSortDirection
    
    '''<remarks/>
    Ascending
    
    '''<remarks/>
    Descending
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Enum DirectionEnumType
    
    '''<remarks/>
    [ASC]
    
    '''<remarks/>
    [DESC]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Public Enum DockLocationType
    
    '''<remarks/>
    Bottom
    
    '''<remarks/>
    Top
    
    '''<remarks/>
    Right
    
    '''<remarks/>
    Left
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum EmailNotSentReason
    
    '''<remarks/>
    None
    
    '''<remarks/>
    DbMailSettingsNotEnabled
    
    '''<remarks/>
    NoAlertEmailAddressForUser
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum EmailSendImportance
    
    '''<remarks/>
    Normal
    
    '''<remarks/>
    Low
    
    '''<remarks/>
    High
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ExportDefinitionFieldSortDirection
    
    '''<remarks/>
    [ASC]
    
    '''<remarks/>
    [DSC]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ExportSortFieldOrder
    
    '''<remarks/>
    Ascending
    
    '''<remarks/>
    Descending
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum ExportType
    
    '''<remarks/>
    none
    
    '''<remarks/>
    xml
    
    '''<remarks/>
    csv
    
    '''<remarks/>
    tiff
    
    '''<remarks/>
    pdf
    
    '''<remarks/>
    mhtml
    
    '''<remarks/>
    xls
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_featuregroup")>  _
Public Enum FeatureGroupFeatureType
    
    '''<remarks/>
    BatchType
    
    '''<remarks/>
    BusinessProcess
    
    '''<remarks/>
    CodeTable
    
    '''<remarks/>
    Dashboard
    
    '''<remarks/>
    DataFormInstance
    
    '''<remarks/>
    Kpi
    
    '''<remarks/>
    MapEntity
    
    '''<remarks/>
    DataList
    
    '''<remarks/>
    QueryView
    
    '''<remarks/>
    RecordOperation
    
    '''<remarks/>
    Report
    
    '''<remarks/>
    SearchList
    
    '''<remarks/>
    SmartQuery
    
    '''<remarks/>
    SystemPrivilege
    
    '''<remarks/>
    Task
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum FileFieldUploadType
    
    '''<remarks/>
    OnSave
    
    '''<remarks/>
    OnFieldValueChanged
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum FormFieldDataType
    
    '''<remarks/>
    [String]
    
    '''<remarks/>
    [Integer]
    
    '''<remarks/>
    [Long]
    
    '''<remarks/>
    TinyInt
    
    '''<remarks/>
    [Date]
    
    '''<remarks/>
    Money
    
    '''<remarks/>
    [Decimal]
    
    '''<remarks/>
    [Boolean]
    
    '''<remarks/>
    Guid
    
    '''<remarks/>
    XML
    
    '''<remarks/>
    FuzzyDate
    
    '''<remarks/>
    MonthDay
    
    '''<remarks/>
    EmailAddress
    
    '''<remarks/>
    WebAddress
    
    '''<remarks/>
    Binary
    
    '''<remarks/>
    SmallInt
    
    '''<remarks/>
    HourMinute
    
    '''<remarks/>
    Year
    
    '''<remarks/>
    DateWithTimeOffset
    
    '''<remarks/>
    Time
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum FormUIComponentType
    
    '''<remarks/>
    DefaultUI
    
    '''<remarks/>
    CustomComponent
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum HtmlEditorType
    
    '''<remarks/>
    Basic
    
    '''<remarks/>
    Advanced
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum IDMapSourceValue
    
    '''<remarks/>
    CurrentAppUserID
    
    '''<remarks/>
    SpecificSourceID
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum IDMapperSourceIDValueSource
    
    '''<remarks/>
    AppUserID
    
    '''<remarks/>
    ContextID
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum IDSetJoinExecuteAsType
    
    '''<remarks/>
    Owner
    
    '''<remarks/>
    Caller
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum IDSetJoinType
    
    '''<remarks/>
    Inner
    
    '''<remarks/>
    Left
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum IDSetObjectType
    
    '''<remarks/>
    Table
    
    '''<remarks/>
    TableFunction
    
    '''<remarks/>
    StoredProcedure
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum ImpliedSecurityFeatureType
    
    '''<remarks/>
    Datalist
    
    '''<remarks/>
    RecordOperation
    
    '''<remarks/>
    DataFormSpec
    
    '''<remarks/>
    SearchList
    
    '''<remarks/>
    SimpleDataList
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum InstalledProductListOperators
    
    '''<remarks/>
    Any
    
    '''<remarks/>
    All
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_configurationdata", IncludeInSchema:=false)>  _
Public Enum Item1ChoiceType
    
    '''<remarks/>
    ChildTablesToExclude
    
    '''<remarks/>
    ChildTablesToInclude
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum JoinType
    
    '''<remarks/>
    Left
    
    '''<remarks/>
    Inner
    
    '''<remarks/>
    OuterApply
    
    '''<remarks/>
    CrossApply
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalAimType
    
    '''<remarks/>
    High
    
    '''<remarks/>
    Low
    
    '''<remarks/>
    Middle
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalIndicatorType
    
    '''<remarks/>
    RoadSign
    
    '''<remarks/>
    Thermometer
    
    '''<remarks/>
    TrafficLight
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalRetrievalType
    
    '''<remarks/>
    Dynamic
    
    '''<remarks/>
    UserInput
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum KpiGoalState
    
    '''<remarks/>
    None
    
    '''<remarks/>
    Red
    
    '''<remarks/>
    Yellow
    
    '''<remarks/>
    Green
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Enum KpiGoalType
    
    '''<remarks/>
    Money
    
    '''<remarks/>
    Number
    
    '''<remarks/>
    Percent
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Enum KpiInstanceHistoryType
    
    '''<remarks/>
    SaveAllValues
    
    '''<remarks/>
    SaveLastNValues
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Enum LegendDisplayStyle
    
    '''<remarks/>
    None
    
    '''<remarks/>
    Primary
    
    '''<remarks/>
    Good
    
    '''<remarks/>
    Warning
    
    '''<remarks/>
    Bad
    
    '''<remarks/>
    Inactive
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ListSortMethod
    
    '''<remarks/>
    Alpha
    
    '''<remarks/>
    UserDefined
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum NotificationType
    
    '''<remarks/>
    SystemNotification
    
    '''<remarks/>
    Annotation
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Enum NumericEnumType
    
    '''<remarks/>
    tinyint
    
    '''<remarks/>
    smallint
    
    '''<remarks/>
    int
    
    '''<remarks/>
    bigint
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Enum OnDeleteEnumType
    
    '''<remarks/>
    RaiseError
    
    '''<remarks/>
    CascadeDelete
    
    '''<remarks/>
    SetToNull
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Enum OutputFieldTextAlignType
    
    '''<remarks/>
    [Default]
    
    '''<remarks/>
    Center
    
    '''<remarks/>
    Left
    
    '''<remarks/>
    Right
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
Public Enum ParameterStateEnum
    
    '''<remarks/>
    HasValidValue
    
    '''<remarks/>
    MissingValidValue
    
    '''<remarks/>
    HasOutstandingDependencies
    
    '''<remarks/>
    DynamicValuesUnavailable
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
Public Enum ParameterTypeEnum
    
    '''<remarks/>
    [Boolean]
    
    '''<remarks/>
    DateTime
    
    '''<remarks/>
    [Integer]
    
    '''<remarks/>
    Float
    
    '''<remarks/>
    [String]
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum QueryDateFilterType
    
    '''<remarks/>
    SpecificDate
    
    '''<remarks/>
    Today
    
    '''<remarks/>
    Yesterday
    
    '''<remarks/>
    Tomorrow
    
    '''<remarks/>
    ThisWeek
    
    '''<remarks/>
    LastWeek
    
    '''<remarks/>
    NextWeek
    
    '''<remarks/>
    ThisMonth
    
    '''<remarks/>
    LastMonth
    
    '''<remarks/>
    NextMonth
    
    '''<remarks/>
    MonthToDate
    
    '''<remarks/>
    ThisQuarter
    
    '''<remarks/>
    LastQuarter
    
    '''<remarks/>
    NextQuarter
    
    '''<remarks/>
    QuarterToDate
    
    '''<remarks/>
    ThisCalendarYear
    
    '''<remarks/>
    LastCalendarYear
    
    '''<remarks/>
    NextCalendarYear
    
    '''<remarks/>
    CalendarYearToDate
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum QueryFuzzyDateFilterType
    
    '''<remarks/>
    FuzzyDate
    
    '''<remarks/>
    ThisMonth
    
    '''<remarks/>
    LastMonth
    
    '''<remarks/>
    NextMonth
    
    '''<remarks/>
    ThisCalendarYear
    
    '''<remarks/>
    LastCalendarYear
    
    '''<remarks/>
    NextCalendarYear
    
    '''<remarks/>
    January
    
    '''<remarks/>
    February
    
    '''<remarks/>
    March
    
    '''<remarks/>
    April
    
    '''<remarks/>
    May
    
    '''<remarks/>
    June
    
    '''<remarks/>
    July
    
    '''<remarks/>
    August
    
    '''<remarks/>
    September
    
    '''<remarks/>
    October
    
    '''<remarks/>
    November
    
    '''<remarks/>
    December
    
    '''<remarks/>
    TodayAnyYear
    
    '''<remarks/>
    YesterdayAnyYear
    
    '''<remarks/>
    TomorrowAnyYear
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum QueryMonthDayFilterType
    
    '''<remarks/>
    MonthDay
    
    '''<remarks/>
    ThisMonth
    
    '''<remarks/>
    LastMonth
    
    '''<remarks/>
    NextMonth
    
    '''<remarks/>
    January
    
    '''<remarks/>
    February
    
    '''<remarks/>
    March
    
    '''<remarks/>
    April
    
    '''<remarks/>
    May
    
    '''<remarks/>
    June
    
    '''<remarks/>
    July
    
    '''<remarks/>
    August
    
    '''<remarks/>
    September
    
    '''<remarks/>
    October
    
    '''<remarks/>
    November
    
    '''<remarks/>
    December
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum QueryObjectType
    
    '''<remarks/>
    View
    
    '''<remarks/>
    TableFunction
    
    '''<remarks/>
    StoredProcedure
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum QueryOperatorType
    
    '''<remarks/>
    IsEqualTo
    
    '''<remarks/>
    IsNotEqualTo
    
    '''<remarks/>
    IsOneOf
    
    '''<remarks/>
    IsNotOneOf
    
    '''<remarks/>
    IsLessThan
    
    '''<remarks/>
    IsLessThanOrEqualTo
    
    '''<remarks/>
    IsGreaterThan
    
    '''<remarks/>
    IsGreaterThanOrEqualTo
    
    '''<remarks/>
    IsBetween
    
    '''<remarks/>
    IsNotBetween
    
    '''<remarks/>
    IsLike
    
    '''<remarks/>
    IsNotLike
    
    '''<remarks/>
    IsBlank
    
    '''<remarks/>
    IsNotBlank
    
    '''<remarks/>
    BeginsWith
    
    '''<remarks/>
    DoesNotBeginWith
    
    '''<remarks/>
    Contains
    
    '''<remarks/>
    DoesNotContain
    
    '''<remarks/>
    SoundsLike
    
    '''<remarks/>
    Under
    
    '''<remarks/>
    NotUnder
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum QueryType
    
    '''<remarks/>
    AdhocQuery
    
    '''<remarks/>
    SmartQueryInstance
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview")>  _
Public Enum QueryViewRelationshipCardinalityType
    
    '''<remarks/>
    Auto
    
    '''<remarks/>
    OneToMany
    
    '''<remarks/>
    OneToOptionalMany
    
    '''<remarks/>
    OneToOne
    
    '''<remarks/>
    OneToOptionalOne
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Enum RSSDescriptionRendererType
    
    '''<remarks/>
    DefaultRenderer
    
    '''<remarks/>
    CustomComponent
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Enum RSSFeedType
    
    '''<remarks/>
    feed
    
    '''<remarks/>
    list
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Public Enum RecordOperationType
    
    '''<remarks/>
    Delete
    
    '''<remarks/>
    Update
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ReportOrientationType
    
    '''<remarks/>
    Portrait
    
    '''<remarks/>
    Landscape
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum RequiredSecurityType
    
    '''<remarks/>
    DataForm
    
    '''<remarks/>
    DataList
End Enum
