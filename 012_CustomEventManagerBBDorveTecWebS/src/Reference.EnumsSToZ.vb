' Declares the enumerations that XmlSerializer maps to and from XML enumeration values, each bound
' by XmlType to one schema namespace: an API namespace or one of several bb_dorvetec namespaces.
' The types hold no state and run no logic. XmlSerializer writes a member by its name, so renaming
' a member changes the XML text it reads and writes. The numeric values matter only for integer
' casts and for runtime serialization through SerializableAttribute. In every enum here the zero
' member is the value an unassigned field holds.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


''' <summary>
''' Block is 0, so a field of this type that is never assigned holds Block.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Enum SectionDisplayStyle
    
    Block = 0
    
    Inline = 1
    
    InlineBlock = 2
End Enum

''' <summary>
''' The values run 0 to 28 with no gaps. An integer outside that range can still be cast to this
''' type, but XmlSerializer throws when asked to write a value that matches no member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SecurityFeatureType
    
    None = 0
    
    Form = 1
    
    DataList = 2
    
    RecordOperation = 3
    
    BusinessProcess = 4
    
    Dashboard = 5
    
    SearchList = 6
    
    SimpleDataList = 7
    
    Task = 8
    
    SmartQuery = 9
    
    AdHocQueryView = 10
    
    BatchType = 11
    
    AddCodeTableEntry = 12
    
    UpdateCodeTableEntry = 13
    
    DeleteCodeTableEntry = 14
    
    Batch = 15
    
    BatchTemplate = 16
    
    Kpi = 17
    
    MergeTask = 18
    
    SmartField = 19
    
    GlobalChange = 20
    
    ReportParameter = 21
    
    SystemPrivilege = 22
    
    ConfigurationData = 23
    
    BatchTemplateCustomize = 24
    
    BatchProcessor = 25
    
    Page = 26
    
    MapEntity = 27
    
    ExportDefinition = 28
End Enum

''' <summary>
''' This enum has the same members and numbers as SecurityFeatureType but belongs to the
''' bb_dorvetec_commontypes namespace. An integer cast between the two only maps correctly while
''' every value stays aligned, so change both enums together.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum SecurityFeatureTypeDescriptor
    
    None = 0
    
    Form = 1
    
    DataList = 2
    
    RecordOperation = 3
    
    BusinessProcess = 4
    
    Dashboard = 5
    
    SearchList = 6
    
    SimpleDataList = 7
    
    Task = 8
    
    SmartQuery = 9
    
    AdHocQueryView = 10
    
    BatchType = 11
    
    AddCodeTableEntry = 12
    
    UpdateCodeTableEntry = 13
    
    DeleteCodeTableEntry = 14
    
    Batch = 15
    
    BatchTemplate = 16
    
    Kpi = 17
    
    MergeTask = 18
    
    SmartField = 19
    
    GlobalChange = 20
    
    ReportParameter = 21
    
    SystemPrivilege = 22
    
    ConfigurationData = 23
    
    BatchTemplateCustomize = 24
    
    BatchProcessor = 25
    
    Page = 26
    
    MapEntity = 27
    
    ExportDefinition = 28
End Enum

''' <summary>
''' Denied, not None, is 0. A grant field that is never assigned therefore reads as Denied, and None
''' has to be set explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SecurityGrantState
    
    Denied = 0
    
    Granted = 1
    
    None = 2
End Enum

''' <summary>
''' None is 0, so an unassigned field means no query type rather than AdHoc.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SelectionQueryType
    
    None = 0
    
    AdHoc = 1
    
    Smart = 2
End Enum

''' <summary>
''' The brackets around Static only escape the Visual Basic keyword; the XML value is the bare word
''' Static.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Enum SelectionType
    
    Dynamic = 0
    
    [Static] = 1
End Enum

''' <summary>
''' GeneralError is 0, so a code that is never assigned reports as GeneralError. The values run 0 to
''' 16 without gaps, so a cast from any integer in that range lands on a named member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ServiceErrorCode
    
    GeneralError = 0
    
    AccessDenied = 1
    
    InvalidAppDatabaseName = 2
    
    InvalidRequest = 3
    
    BadWebConfig = 4
    
    DbTransactionOutOfSync = 5
    
    DbConnectionError = 6
    
    DataFormError = 7
    
    BadMetaData = 8
    
    ServiceExecutionError = 9
    
    BusinessProcessError = 10
    
    InvalidAPIUse = 11
    
    DatabaseRevisionMismatch = 12
    
    InvalidSiteInfoID = 13
    
    InvalidProductIsHash = 14
    
    ProductListNotLoaded = 15
    
    TimeoutError = 16
End Enum

''' <summary>
''' AllFeatures is 0 and is the value an unassigned field holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum ShellFindType
    
    AllFeatures = 0
    
    RSSFeeds = 1
    
    QuickFindTasks = 2
End Enum

''' <summary>
''' The bracketed members escape the keywords String, Integer, Date and Boolean. Their XML values
''' are the bare words, and String, as 0, is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartfield")>  _
Public Enum SmartFieldSpecDataType
    
    [String] = 0
    
    [Integer] = 1
    
    [Date] = 2
    
    Money = 3
    
    [Boolean] = 4
    
    Record = 5
End Enum

''' <summary>
''' AllRoles is 0 and is therefore the default; a field must be set to SelectedRoles explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SmartQueryInstanceSecurityLevel
    
    AllRoles = 0
    
    SelectedRoles = 1
End Enum

''' <summary>
''' Run is 0, so an unassigned grant type reads as Run rather than Edit.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SmartQueryInstanceUserGrantedSecurityType
    
    Run = 0
    
    Edit = 1
End Enum

''' <summary>
''' Alpha is 0 and is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_codetable")>  _
Public Enum SortMethodType
    
    Alpha = 0
    
    UserDefined = 1
End Enum

''' <summary>
''' Ascending is 0 and is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SortOrder
    
    Ascending = 0
    
    Descending = 1
End Enum

''' <summary>
''' Assembly is bracketed because it is a Visual Basic keyword; XML carries the bare name. Assembly,
''' as 0, is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum SourceType
    
    [Assembly] = 0
    
    Xml = 1
End Enum

''' <summary>
''' Error is bracketed as a keyword and is 0. A status that is never assigned therefore reads as
''' Error rather than Confirmed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Enum StatusCode
    
    [Error] = 0
    
    Warning = 1
    
    Confirmed = 2
End Enum

''' <summary>
''' XmlSerializer matches enum names case-sensitively, so these all-uppercase members must stay
''' spelled exactly as the schema values. DEFGROUP is 0 and is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Enum TableSpecFileGroup
    
    DEFGROUP = 0
    
    BIOGROUP = 1
    
    TRANGROUP = 2
    
    OUTPUTGROUP = 3
    
    AUDITGROUP = 4
End Enum

''' <summary>
''' The fifteen members run 0 to 14. XML carries only the names, so reordering members changes the
''' numbers without changing the XML. Yellow is 0 and is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartSeriesColorType
    
    Yellow = 0
    
    YellowOrange = 1
    
    Blue = 2
    
    Violet = 3
    
    Purple = 4
    
    RoyalBlue = 5
    
    BlueGreen = 6
    
    Green = 7
    
    Orange = 8
    
    Red = 9
    
    Olive = 10
    
    Brown = 11
    
    White = 12
    
    Black = 13
    
    Gray = 14
End Enum

''' <summary>
''' Bar is 0 and is the default chart type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetDataListChartType
    
    Bar = 0
    
    Column = 1
    
    Line = 2
    
    Scatter = 3
    
    Area = 4
    
    Breakdown = 5
    
    Pie = 6
    
    Doughnut = 7
End Enum

''' <summary>
''' SingleWide is 0 and is the default size.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Enum UIWidgetSize
    
    SingleWide = 0
    
    DoubleWide = 1
End Enum

''' <summary>
''' eCards keeps its lowercase first letter in XML because the member name is written exactly as
''' spelled. Pages, as 0, is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Enum WebFolderType
    
    Pages = 0
    
    EmailProjects = 1
    
    Images = 2
    
    eCards = 3
    
    CustomForms = 4
    
    PartCategory = 5
    
    Action = 6
End Enum

''' <summary>
''' Event is bracketed because it is a Visual Basic keyword; the XML value is Event. Other is 0 and
''' is the default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPageType
    
    Other = 0
    
    Donation = 1
    
    Program = 2
    
    Payment = 3
    
    [Event] = 4
    
    Membership = 5
    
    Sample = 6
    
    BBPay = 7
    
    Privacy = 8
    
    Home = 9
End Enum

''' <summary>
''' Auto is bracketed because it is a Visual Basic keyword; XML carries Auto. Manual is 0 and is the
''' default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPartImportMethod
    
    Manual = 0
    
    [Auto] = 1
End Enum

''' <summary>
''' The thirteen members run 0 to 12. None is 0, so an unassigned property has no special type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPartPropertySpecialType
    
    None = 0
    
    ImageID = 1
    
    ImageURL = 2
    
    ContentID = 3
    
    PageID = 4
    
    EmailTemplateID = 5
    
    DefaultMerchantAccountID = 6
    
    HTML = 7
    
    FormID = 8
    
    DocumentID = 9
    
    ThemeID = 10
    
    RoleID = 11
    
    PartID = 12
End Enum

''' <summary>
''' All is 0 and None is 1. An unassigned field therefore includes all default styles, and None has
''' to be set explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Enum WebThemeDefaultStylesToInclude
    
    All = 0
    
    None = 1
    
    DefaultClassesOnly = 2
    
    PartDefaultsOnly = 3
End Enum

''' <summary>
''' The lowercase name is the XML type name in bb_dorvetec_report, because XmlType gives no
''' TypeName. Renaming the enum changes that schema type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_report")>  _
Public Enum sqlobjecttype
    
    ''' <summary>
    ''' Unlike the lowercase type name, these member names keep their mixed case in the XML values.
    ''' </summary>
    SQLView = 0
    
    SQLStoredProc = 1
    
    SQLFunction = 2
    
    SQLTableValueFunction = 3
    
    SQLTable = 4
End Enum
