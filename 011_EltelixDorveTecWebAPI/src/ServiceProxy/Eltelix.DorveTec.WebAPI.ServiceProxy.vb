' Defines XML-serializable request, reply and data classes, plus enums, in the
' Eltelix.DorveTec.WebService.API.1 XML namespace; two enums use a separate reporting namespace
' instead. The classes hold no logic. XmlSerializer builds the wire format from their attributes:
' members marked XmlAttribute become attributes, and the rest become child elements. A
' DefaultValue attribute makes the serializer leave a member out when it equals that value. When
' reading, an absent member keeps whatever the field held after construction. Enums travel by
' member name, so renaming a member changes the XML, while reordering changes the numeric values
' and which member a fresh field starts at.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceProxy

#Region "Request and Reply Objects"

  ''' <summary>
  ''' Inherits ServiceRequest, and none of its own fields carries XmlAttribute, so each one is
  ''' written as a child element.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class ReportsExportRequest
    Inherits ServiceRequest

    '''<remarks/>
    Public ReportId As Guid

    '''<remarks/>
    Public HistoryId As String

    '''<remarks/>
    Public ExportType As ExportType

    '''<remarks/>
    Public ParameterValues As DataFormItem

    ''' <summary>
    ''' A plain string child element; this class neither checks nor parses its content.
    ''' </summary>
    Public DeviceInfo As String


  End Class

  ''' <summary>
  ''' Declares no members of its own, so its XML holds only what it inherits from ServiceRequest,
  ''' under this type's name in the API namespace.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class ReportRootFoldersGetListRequest
    Inherits ServiceRequest
  End Class

  ''' <summary>
  ''' Every field is an XML attribute, so the reply is one element whose data sits entirely in
  ''' attributes.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class AdHocQuerySaveReply

    ''' <summary>
    ''' Guid attributes here carry no DefaultValue, so they are written on every reply, even when
    ''' never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AdHocQueryID As Guid

    ''' <summary>
    ''' DefaultValue("") leaves the attribute out when the string is empty, and reading that XML
    ''' back leaves the field Nothing rather than empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Owner As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OwnerID As Guid

    ''' <summary>
    ''' The True initializer has to match DefaultValue(True). The serializer skips the attribute
    ''' when the value is True, so without the initializer an omitted attribute would read back as
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public OthersCanModify As Boolean = True

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public AddedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ChangedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public ChangedByUserName As String

    ''' <summary>
    ''' The default text is Date.MinValue, which is what an unassigned Date holds, so an unset date
    ''' is left out and reads back unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateAdded As Date

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateChanged As Date

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDSetRegisterID As Guid

  End Class

  ''' <summary>
  ''' Same attribute-only shape as AdHocQuerySaveReply: an ID plus added-by and changed-by user and
  ''' date attributes.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class KpiInstanceSaveReply

    ''' <summary>
    ''' Written even when unassigned, because it has no DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public AddedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ChangedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public ChangedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateAdded As Date

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateChanged As Date

  End Class

#End Region

#Region "Other Classes and Enums"

  ''' <summary>
  ''' Uses both forms: the query view, description, the four field arrays, ID set info, the two role
  ''' arrays and the two nullable flags are child elements, while the scalar settings after them are
  ''' attributes.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class AdHocQuery

    Public QueryView As QueryView

    ''' <summary>
    ''' DefaultValue also applies to element members, so an empty description is left out of the
    ''' XML.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public Description As String

    ''' <summary>
    ''' XmlArrayItem("f") names each entry f inside a SelectFields wrapper element; the filter, sort
    ''' and group filter lists use the same short name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
    Public SelectFields As AdHocQuerySelectField()

    <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
    Public FilterFields As AdHocQueryFilterField()

    <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
    Public SortFields As AdHocQuerySortField()

    <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
    Public GroupFilterFields As AdHocQueryGroupFilterField()

    Public IDSetInfo As AdHocQueryIDSetInfo

    ''' <summary>
    ''' Each role entry is written as an r element; the run and edit role arrays share the
    ''' AdHocQueryPermissionedRole type.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r")> _
    Public PermissionedRunRoles As AdHocQueryPermissionedRole()

    <System.Xml.Serialization.XmlArrayItemAttribute("r")> _
    Public PermissionedEditRoles As AdHocQueryPermissionedRole()

    ''' <summary>
    ''' IsNullable:=True sends Nothing as an element marked xsi:nil instead of dropping it, so a
    ''' missing value is still sent explicitly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Mobilize As Nullable(Of Boolean)

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public IsFavorite As Nullable(Of Boolean)

    ''' <summary>
    ''' DefaultValue(False) matches a new Boolean, so the attribute appears only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public SuppressDuplicateRows As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public ChangedByCulture As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FolderID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public OwnerID As Guid

    ''' <summary>
    ''' Written only when False. The field starts True, so an omitted attribute reads back True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public OthersCanModify As Boolean = True

    ''' <summary>
    ''' AllRoles is the first AdHocQuerySecurityLevel member, so it is 0 and the value a new field
    ''' holds. With DefaultValue(AllRoles), the attribute is written only for other values such as
    ''' SelectedRoles.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(AdHocQuerySecurityLevel.AllRoles)> _
    Public RunSecurityLevel As AdHocQuerySecurityLevel

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CategoryID As Guid

    ''' <summary>
    ''' Follows the same AllRoles default rule as RunSecurityLevel.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(AdHocQuerySecurityLevel.AllRoles)> _
    Public EditSecurityLevel As AdHocQuerySecurityLevel

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultDataFormID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateAdded As Date

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public ChangedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SiteID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateChanged As Date

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ChangedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public HasMissingViewFields As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Owner As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public AddedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public HasIDSet As Boolean

  End Class

  ''' <summary>
  ''' The description, root query view node and output column metadata are child elements; the
  ''' flags, IDs, names and dates are attributes.
  ''' </summary>
  <System.SerializableAttribute(), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class ExportDefinition

    <System.ComponentModel.DefaultValueAttribute("")> _
    Public Description As String

    Public RootNode As ExportDefinitionQueryViewNode

    Public OutputColumnMetadata As ExportDefinitionOutputMetadataNode

    ''' <summary>
    ''' Like the other DefaultValue(False) flags here, it is written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public LockFields As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SiteID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsSystem As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public UseFieldNamesForOneToOneColumnHeaders As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public UseShortColumnHeaders As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public AddedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ChangedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddedByID As Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateChanged As Date

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public ChangedByUserName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")> _
    Public DateAdded As Date

  End Class

  ''' <summary>
  ''' Members serialize as their names, so SqlAgentJob goes on the wire as that text; renaming any
  ''' member in these enums changes the XML.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ActiveXScriptType

    SqlAgentJob

    WsfScriptOnly

    WsfWithXml

  End Enum

  ''' <summary>
  ''' AllRoles must stay first. AdHocQuery uses it as the DefaultValue for fields that start at 0,
  ''' and moving it would make an omitted attribute read back as SelectedRoles.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum AdHocQuerySecurityLevel

    AllRoles

    SelectedRoles

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum AdHocQueryUserGrantedSecurityType

    Run

    Edit

  End Enum

  ''' <summary>
  ''' None is member 0, the value of an unset field; Average is 5.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum AggregateType

    None

    Count

    Sum

    Min

    Max

    Average

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum BatchMessageType

    GeneralError

    DuplicateRecordError

    AddressValidationError

  End Enum

  ''' <summary>
  ''' The brackets let the keywords And and Or serve as member names, and the serialized text is And
  ''' and Or without brackets.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum CompareType

    None

    [And]

    [Or]

  End Enum

  ''' <summary>
  ''' Numeric casts to QueryOperatorType do not line up: GreaterThan is 2 here, but 2 in
  ''' QueryOperatorType is IsOneOf. This enum also lacks blank tests and mostly drops the Is prefix,
  ''' so only some members match by name.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ComparisonOperator

    EqualTo

    NotEqualTo

    GreaterThan

    GreaterThanOrEqualTo

    LessThan

    LessThanOrEqualTo

    OneOf

    NotOneOf

    Between

    NotBetween

    IsLike

    NotLike

    BeginsWith

    DoesNotBeginWith

    Contains

    DoesNotContain

    SoundsLike

    Under

    NotUnder

  End Enum

  ''' <summary>
  ''' Success is declared first, so it is 0 and the value an unassigned status holds.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum CreditCardVaultStatus

    Success

    Fail

  End Enum

  ''' <summary>
  ''' Corporate is 0 here and in CurrencyExchangeRateType, but value 1 is DailyAndCorporate here and
  ''' Daily there, so convert between them by name.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum CurrencyExchangeRateLookupType

    Corporate

    DailyAndCorporate

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum CurrencyExchangeRateType

    Corporate

    Daily

    Spot

  End Enum

  ''' <summary>
  ''' Only names a rounding rule; nothing in this enum performs rounding, and the four members
  ''' serialize as spelled.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum CurrencyRoundingType

    HalfRoundsAwayFromZero

    HalfRoundsToNearestEvenNumber

    Round1DigitToNearestMultipleOf5

    Round2DigitsToNearestMultipleOf50

  End Enum

  ''' <summary>
  ''' Not marked Flags, so each value names one item type. Combining values with Or gives another
  ''' member, e.g. DataListFilter (1) Or SearchFilter (2) is 3, which is SmartQuery.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum DataFormCatalogItemTypes

    DataFormInstance

    DataListFilter

    SearchFilter

    SmartQuery

    BusinessProcessForm

    Kpi

    SmartFieldForm

    MergeTask

    GlobalChangeForm

    ReportParameterForm

    QueryParameterForm

    ConfigurationDataForm

  End Enum

  ''' <summary>
  ''' Values run 0 to 6 in declaration order; GeneralError, at 0, is what an unset field holds.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum DataFormErrorCode

    GeneralError

    InvalidFieldID

    InsufficientFields

    InvalidFieldValue

    ConcurrencyViolation

    RecordNotFound

    BBPSGatewayProcessingFailure

  End Enum

  ''' <summary>
  ''' Member names, including RequiredFldMissing, are serialized exactly as spelled, so renaming one
  ''' breaks matching with the XML.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum DataFormInvalidFieldReason

    RequiredFldMissing

    DataTooLong

    InvalidDataFormat

    ValueGreaterThanMax

    ValueLessThanMin

    DataNotUnique

    InvalidCodeTableEntry

    DBForeignKeyFailure

    DBConstraintFailure

    CustomException

  End Enum

  ''' <summary>
  ''' View is 0, so a field that was never assigned a mode holds View.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum DataFormMode

    View

    Edit

    Add

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum DataListSortDirection

    Ascending

    Descending

  End Enum

  ''' <summary>
  ''' None, at 0, is the unset value; the other two members each name one reason.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum EmailNotSentReason

    None

    DbMailSettingsNotEnabled

    NoAlertEmailAddressForUser

  End Enum

  ''' <summary>
  ''' Normal is declared first, so it is 0 and the unset value, ahead of Low (1) and High (2).
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum EmailSendImportance

    Normal

    Low

    High

  End Enum

  ''' <summary>
  ''' Writes ASC and DSC, while DataListSortDirection and ExportSortFieldOrder write Ascending and
  ''' Descending. All three number ascending 0 and descending 1, so numeric casts line up but the
  ''' names do not.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ExportDefinitionFieldSortDirection

    ASC

    DSC

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ExportSortFieldOrder

    Ascending

    Descending

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum IDMapSourceValue

    CurrentAppUserID

    SpecificSourceID

  End Enum

  ''' <summary>
  ''' Shares TableFunction (1) and StoredProcedure (2) with QueryObjectType, but its 0 is Table
  ''' where QueryObjectType has View.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum IDSetObjectType

    Table

    TableFunction

    StoredProcedure

  End Enum

  ''' <summary>
  ''' Left is 0, so an unset join type is Left.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum JoinType

    Left

    Inner

    OuterApply

    CrossApply

  End Enum

  ''' <summary>
  ''' None, at 0, comes before the three colors, so an unset state is None rather than Red.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum KpiGoalState

    None

    Red

    Yellow

    Green

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ListSortMethod

    Alpha

    UserDefined

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum NotificationType

    SystemNotification

    Annotation

  End Enum

  ''' <summary>
  ''' Typed in a separate reporting schema namespace, not the API namespace, so its XML must match
  ''' that schema's names and namespace.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")> _
  Public Enum ParameterStateEnum

    HasValidValue

    MissingValidValue

    HasOutstandingDependencies

    DynamicValuesUnavailable

  End Enum

  ''' <summary>
  ''' Uses the same reporting namespace. Boolean, Integer and String are bracketed because they are
  ''' VB keywords, and they serialize without the brackets.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")> _
  Public Enum ParameterTypeEnum

    [Boolean]

    DateTime

    [Integer]

    Float

    [String]

  End Enum

  ''' <summary>
  ''' SpecificDate, at 0, is the unset value; the relative periods follow it, ending with
  ''' CalendarYearToDate at 18.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum QueryDateFilterType

    SpecificDate

    Today

    Yesterday

    Tomorrow

    ThisWeek

    LastWeek

    NextWeek

    ThisMonth

    LastMonth

    NextMonth

    MonthToDate

    ThisQuarter

    LastQuarter

    NextQuarter

    QuarterToDate

    ThisCalendarYear

    LastCalendarYear

    NextCalendarYear

    CalendarYearToDate

  End Enum

  ''' <summary>
  ''' The months here are 7 to 18 (January to December), but in QueryMonthDayFilterType the same
  ''' names are 4 to 15, so convert between the two by name, not by number.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum QueryFuzzyDateFilterType

    FuzzyDate

    ThisMonth

    LastMonth

    NextMonth

    ThisCalendarYear

    LastCalendarYear

    NextCalendarYear

    January

    February

    March

    April

    May

    June

    July

    August

    September

    October

    November

    December

    TodayAnyYear

    YesterdayAnyYear

    TomorrowAnyYear

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum QueryMonthDayFilterType

    MonthDay

    ThisMonth

    LastMonth

    NextMonth

    January

    February

    March

    April

    May

    June

    July

    August

    September

    October

    November

    December

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum QueryObjectType

    View

    TableFunction

    StoredProcedure

  End Enum

  ''' <summary>
  ''' IsBlank and IsNotBlank sit at 12 and 13 and have no counterpart in ComparisonOperator.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum QueryOperatorType

    IsEqualTo

    IsNotEqualTo

    IsOneOf

    IsNotOneOf

    IsLessThan

    IsLessThanOrEqualTo

    IsGreaterThan

    IsGreaterThanOrEqualTo

    IsBetween

    IsNotBetween

    IsLike

    IsNotLike

    IsBlank

    IsNotBlank

    BeginsWith

    DoesNotBeginWith

    Contains

    DoesNotContain

    SoundsLike

    Under

    NotUnder

  End Enum

  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ReportOrientationType

    Portrait

    Landscape

  End Enum

  ''' <summary>
  ''' Not marked Flags. Members run from None (0) to ExportDefinition (28) in declaration order, so
  ''' inserting a member mid-list renumbers every member after it.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum SecurityFeatureType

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

  ''' <summary>
  ''' Denied is declared first, so it is 0 and an unset state reads Denied, not None; None is 2.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum SecurityGrantState

    Denied

    Granted

    None

  End Enum

  ''' <summary>
  ''' None, at 0, is the unset value, ahead of AdHoc (1) and Smart (2).
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum SelectionQueryType

    None

    AdHoc

    Smart

  End Enum

  ''' <summary>
  ''' GeneralError is 0 and the last member, TimeoutError, is 16; new codes added at the end keep
  ''' the existing numbers.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ServiceErrorCode

    GeneralError

    AccessDenied

    InvalidAppDatabaseName

    InvalidRequest

    BadWebConfig

    DbTransactionOutOfSync

    DbConnectionError

    DataFormError

    BadMetaData

    ServiceExecutionError

    BusinessProcessError

    InvalidAPIUse

    DatabaseRevisionMismatch

    InvalidSiteInfoID

    InvalidProductIsHash

    ProductListNotLoaded

    TimeoutError

  End Enum

  ''' <summary>
  ''' AllFeatures, at 0, is the choice an unassigned field holds.
  ''' </summary>
  <System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Enum ShellFindType

    AllFeatures

    RSSFeeds

    QuickFindTasks

  End Enum

#End Region

End Namespace
