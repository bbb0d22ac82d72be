' Declares the reply and helper data classes that XmlSerializer maps to and from the XML messages
' of several web service operations, grouped by region per service. Each class is a plain bag of
' public fields with no behavior, and its attributes decide the wire shape. Fields marked
' XmlAttribute become XML attributes, other fields become child elements, and XmlArrayItem names
' the element used for each array entry. A DefaultValue marker makes the serializer leave out a
' member whose value equals that default, so the field initializer is what a reader ends up with
' when the member is absent. Nested classes such as CatalogItemsListOutputRow, SourceInfo,
' BatchProperties and AdHocQuerySelectField are shared by several replies, so changing one of them
' changes the shape of every reply that carries it.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ServiceProxy

#Region "from type CodeTableManagerService"

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableEntryGetDescriptionReply
    ''' <summary>
    ''' The only member of the reply, written as a child element; when it is Nothing the serializer
    ''' leaves the element out, so a reader gets Nothing rather than an empty string.
    ''' </summary>
    Public Description As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableEntryGetDataReply

    Public Description As String

    ''' <summary>
    ''' With DefaultValue False, an InActive of False is left out of the XML and the False
    ''' initializer restores it on the reading side. The marker and the initializer must stay equal,
    ''' or a round trip would change the value.
    ''' </summary>
    <DefaultValue(CType(False, Boolean))> _
    Public InActive As Boolean = False

    ''' <summary>
    ''' Worked case: a Sequence of 0 is omitted on write, while a Sequence of 5 is written as a
    ''' Sequence element. A reader that finds no element keeps the initializer 0.
    ''' </summary>
    <DefaultValue(CType(0, Integer))> _
    Public Sequence As Integer = 0

    ''' <summary>
    ''' The GetType(Long) form converts the text "0" to a Long, so the default has the same type as
    ''' the field for the serializer's equality test. A TSLong of 0 is therefore not written.
    ''' </summary>
    <DefaultValue(GetType(Long), "0")> _
    Public TSLong As Long = 0

    ''' <summary>
    ''' A nested filter object. When it is Nothing the element is absent; when present, its Sites
    ''' array holds one CodeTableSiteInfo per entry.
    ''' </summary>
    Public CodeTableSiteFilter As CodeTableSiteFilter

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableSiteFilter

    ''' <summary>
    ''' There is no XmlArrayItem name, so the serializer names each entry after its item type,
    ''' giving CodeTableSiteInfo elements inside a Sites element.
    ''' </summary>
    Public Sites() As CodeTableSiteInfo

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableSiteInfo

    ''' <summary>
    ''' Both identifiers are Guid value types. They cannot be Nothing and, having no DefaultValue,
    ''' are written on every CodeTableSiteInfo.
    ''' </summary>
    Public ID As System.Guid

    Public SiteID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableEntryDeleteReply


End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CodeTableEntryAddReply

    ''' <summary>
    ''' Marked XmlAttribute, so the ID of the added entry travels as an attribute on the reply
    ''' element rather than as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid

End Class

#End Region

#Region "from type CatalogBrowserService"

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserLoadCatalogItemReply

    ''' <summary>
    ''' Each loaded row is written as an r element inside LoadedItems. Readers must expect r, not
    ''' the type name, as the item element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r")> _
    Public LoadedItems() As CatalogItemsListOutputRow

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogItemsListOutputRow

    ''' <summary>
    ''' Source is the only child element of a row; every other member below is an XML attribute. A
    ''' row is therefore one element with attributes plus an optional Source child.
    ''' </summary>
    Public Source As SourceInfo

    ''' <summary>
    ''' An enum written as an attribute holding the member name. As a value type with no
    ''' DefaultValue, it appears on every row.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemType As CatalogItemType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemID As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemDescription As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemAuthor As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemResourceName As String

    ''' <summary>
    ''' Starts at the enum member whose underlying value is 0 through CType. With no DefaultValue
    ''' marker, the attribute is written for every row, including when the field was never set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ImplementationType As CatalogImplementationType = CType(0, CatalogImplementationType)

    ''' <summary>
    ''' False is the default, so only rows whose item exists carry ItemExists set to true. A row
    ''' read without the attribute reports False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(False)> _
    Public ItemExists As Boolean = False

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportDeployLocation As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportFileName As String

    ''' <summary>
    ''' Same rule as ItemExists: only a row with dependencies writes the attribute, and its absence
    ''' reads back as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(False)> _
    Public HasDependencies As Boolean = False

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, and DefaultValue("") drops the attribute when
    ''' it is empty. An empty value and a missing attribute both read back as "", and a value set to
    ''' Nothing is also omitted and reads back as "".
    ''' </summary>
    <DefaultValue("")> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ItemXml As String = ""
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class SourceInfo

    ''' <summary>
    ''' Name and Type are both attributes, so a source is an element with no children.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' Type starts as SourceType.Assembly. When the serializer omits the attribute under the
    ''' DefaultValue rule, the reader keeps that Assembly initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(0)> _
    Public Type As SourceType = SourceType.Assembly

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserGetItemsReply

    ''' <summary>
    ''' Four independent arrays, each using a one-letter item element (r, a, t, s). Nothing in the
    ''' class ties their lengths together.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r")> _
    Public Rows() As CatalogItemsListOutputRow

    <System.Xml.Serialization.XmlArrayItemAttribute("a")> _
    Public Authors() As String

    ''' <summary>
    ''' ItemTypes holds enum values. IsNullable False means the items are written as plain t
    ''' elements with no xsi:nil form.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("t", IsNullable:=False)> _
    Public ItemTypes() As CatalogItemType

    <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
    Public Sources() As SourceInfo

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserGetItemByIDReply

    ''' <summary>
    ''' CatalogBase is a nested element whose shape comes from its own type. HasBeenLoaded is a
    ''' value type and is always written with it.
    ''' </summary>
    Public CatalogBase As CatalogBase

    Public HasBeenLoaded As Boolean

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class DependencyTreeNode

    ''' <summary>
    ''' A node pairs one catalog row with its child nodes. Nodes refers back to this same type, so
    ''' the tree can nest to any depth. A leaf whose Nodes is Nothing has no Nodes element and reads
    ''' back as Nothing, while an empty array reads back as an empty array.
    ''' </summary>
    Public OutputRow As CatalogItemsListOutputRow

    Public Nodes() As DependencyTreeNode

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class DependencyTree

    ''' <summary>
    ''' The tree is reached through a single Root node, and every further level hangs off
    ''' Root.Nodes.
    ''' </summary>
    Public Root As DependencyTreeNode

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserGetDependencyTreeReply

    ''' <summary>
    ''' A chain of wrappers: the reply holds the tree and the tree holds the root. A client walks
    ''' DependencyTree.Root and then each Nodes array in turn.
    ''' </summary>
    Public DependencyTree As DependencyTree

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserGetCatalogResourceReply

    ''' <summary>
    ''' All four members are strings written as child elements. Any member left as Nothing is
    ''' omitted and reads back as Nothing, so the reply can carry a resource, a not-found message,
    ''' or both.
    ''' </summary>
    Public CatalogResource As String
    Public ResourceNotFoundMessage As String
    Public ResourceNotFoundPossibleMatch As String
    Public ResourceName As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class CatalogBrowserGetCatalogItemReply

    Public CatalogBase As CatalogBase

End Class

#End Region

#Region "from type BusinessProcessManagerService"

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BusinessProcessOutputLoadReply

    ''' <summary>
    ''' System.Data.DataSet implements IXmlSerializable, so XmlSerializer hands this member to the
    ''' DataSet itself. The DataSet then writes its own schema and data inside the DataSet element
    ''' instead of a field-by-field mapping.
    ''' </summary>
    Public DataSet As System.Data.DataSet

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BusinessProcessInformationReply

    ''' <summary>
    ''' The name, parameter table name and ID are simple values. FormMetadata and ProcessorComponent
    ''' are nested elements whose shape comes from types in the imported XmlTypes namespaces.
    ''' </summary>
    Public BusinessProcessName As String

    Public ParameterTableName As String

    Public BusinessProcessID As System.Guid

    Public FormMetadata As FormMetaData

    Public ProcessorComponent As CLRCatalogImplementation

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BusinessProcessGenerateActiveXScriptReply

    Public Script As String

End Class

#End Region

#Region "from type BatchManagerService"

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchValidateReply

    ''' <summary>
    ''' Exceptions holds one e element per reported row problem. IsNullable False means no xsi:nil
    ''' item form is used.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("e", IsNullable:=False)> _
    Public Exceptions() As BatchRowException

    Public NumberValidatedSuccessfully As Integer

    ''' <summary>
    ''' TotalsBalance and the counts and totals below are value types with no DefaultValue, so every
    ''' validate reply carries all of them.
    ''' </summary>
    Public TotalsBalance As Boolean

    ''' <summary>
    ''' Decimal maps to xs:decimal, so amounts keep their exact digits in transit. Comparing
    ''' TotalAmount with TotalProjectedAmount on the client is therefore free of binary
    ''' floating-point rounding.
    ''' </summary>
    Public TotalAmount As Decimal

    Public TotalProjectedAmount As Decimal

    Public TotalNumber As Integer

    Public ProjectedNumber As Integer

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchRowException

    ' This ID is only used when returning exceptions registered to a specific 
    ' field on a row (usually from validation or save).
    Public ID As String

    ''' <summary>
    ''' RowNumber is an Integer and is always written. ErrorMessageTypeCode is an enum written by
    ''' member name, and the string members are omitted when Nothing.
    ''' </summary>
    Public ErrorMessage As String

    Public RowNumber As Integer

    Public ErrorMessageTypeCode As BatchMessageType

    Public InvalidFieldID As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchTemplateGetMetaDataReply

    Public FormMetaData As FormMetaData

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchRowCreditCardToken

    ''' <summary>
    ''' ID and FieldID are strings that are omitted when Nothing, while Token is a Guid value type
    ''' that is written on every entry.
    ''' </summary>
    Public ID As String
    Public FieldID As String
    Public Token As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchSaveReply

    ''' <summary>
    ''' BatchID and DataSaved are value types present in every save reply. The two arrays below are
    ''' written only when they are not Nothing.
    ''' </summary>
    Public BatchID As Guid

    Public DataSaved As Boolean

    <System.Xml.Serialization.XmlArrayItemAttribute("e", IsNullable:=False)> _
    Public Exceptions() As BatchRowException

    ''' <summary>
    ''' NewTokens uses t as its item element, the same letter that other replies use for different
    ''' item types. IsNullable False means no xsi:nil item form is used.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("t", IsNullable:=False)> _
    Public NewTokens() As BatchRowCreditCardToken

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchRowContextWindowSettings

    ''' <summary>
    ''' The Guid members are value types and are written on every settings element. ContextFieldID
    ''' and RecordType are omitted when Nothing.
    ''' </summary>
    Public ViewDataFormTemplateID As System.Guid
    Public ViewDataFormInstanceID As System.Guid
    Public EditDataFormTemplateID As System.Guid
    Public EditDataFormInstanceID As System.Guid
    Public ContextFieldID As String
    Public PageID As System.Guid
    Public RecordType As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchProperties

    ''' <summary>
    ''' Each member is a child element. RowContextWindow and Settings are nested objects and are
    ''' left out when Nothing, while the counts, amounts, Guids and flags are value types and are
    ''' always written.
    ''' </summary>
    Public ProjectedNumberOfRecords As Integer
    Public ProjectedAmount As Decimal
    Public ProjectedTotalColumnName As String
    Public ProcessorID As System.Guid
    Public Processor As String
    Public CurrentNumberOfRecords As Integer
    Public CurrentTotalAmount As Decimal
    Public HasProjectedTotals As Boolean
    Public BatchNumber As String
    Public WorkflowStateID As System.Guid
    Public WorkflowState As String
    Public HasNetCommunityProcessor As Boolean
    Public ValidationReportID As System.Guid
    Public UseReviewWorkflow As Boolean
    Public DisableAddNewRow As Boolean
    Public RowContextWindow As BatchRowContextWindowSettings
    Public Settings As BatchSettings

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchSettings

    ''' <summary>
    ''' True is both the initializer and the DefaultValue, so a visible context window is left out
    ''' of the XML and a reader that finds no attribute sets True. Only ShowContextWindow set to
    ''' false is ever written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(True)> _
    Public ShowContextWindow As Boolean = True

    ''' <summary>
    ''' Same rule as ShowContextWindow: the attribute appears only when the summary panel is turned
    ''' off.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(True)> _
    Public ShowSummaryPanel As Boolean = True

    ''' <summary>
    ''' Maximized works the opposite way: False is the default, so only a maximized setting produces
    ''' the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(False)> _
    Public Maximized As Boolean = False

    ''' <summary>
    ''' Width and Height have no DefaultValue, so both attributes are written on every BatchSettings
    ''' element, even when they are 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Width As Integer

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Height As Integer

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchDataRow

    ''' <summary>
    ''' One row of a batch: a string ID, a nested DataFormItem element, message strings and Boolean
    ''' flags. The strings are omitted when Nothing, and the Booleans are written on every row.
    ''' </summary>
    Public ID As String

    Public AddRow As Boolean

    Public DataFormItem As DataFormItem

    Public ExceptionMessage As String

    Public ExceptionMessageTypeCode As BatchMessageType

    Public UserMessage As String

    Public ClearUserMessage As Boolean

    Public ClearSystemMessage As Boolean

    Public IgnoreDuplicate As Boolean

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchLoadReply

    ''' <summary>
    ''' Each row is an r element inside Rows. IsNullable False means no xsi:nil item form is used.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=False)> _
    Public Rows() As BatchDataRow

    ''' <summary>
    ''' A TSLong of 0 matches the converted DefaultValue and is not written. A reply without the
    ''' element reads back as the initializer 0.
    ''' </summary>
    <DefaultValue(GetType(Long), "0")> _
    Public TSLong As Long = 0

    Public BatchID As System.Guid

    ''' <summary>
    ''' BatchStatus follows the same rule as TSLong: 0 is omitted on write and restored by the
    ''' initializer on read.
    ''' </summary>
    <DefaultValue(GetType(Long), "0")> _
    Public BatchStatus As Long = 0

    Public AllowEdit As Boolean

    Public FormMetaData As FormMetaData

    Public CatalogItemInstanceID As System.Guid

    Public EditLoadDataFormInstanceID As System.Guid

    Public EditLoadFieldID As String

    Public NumberOfRecords As Integer

    Public Properties As BatchProperties

    Public RowContextWindowViewInstanceID As System.Guid

    Public RowContextWindowEditInstanceID As System.Guid

    Public RowContextField As String

    Public RowContextCaption As String

    Public RowContextImageKey As String

    ''' <summary>
    ''' Byte maps to xs:unsignedByte, so only values from 0 to 255 fit. A larger number in the XML
    ''' fails deserialization.
    ''' </summary>
    Public RowContextDockLocation As Byte

    Public RowContextEditFormRecordType As String

    Public RowContextGoToPageID As System.Guid

    Public RowContextMenuCaption As String

    ''' <summary>
    ''' Each handler is written as a ComponentIdentifier element inside EventHandlers.
    ''' WebEventHandlers uses the same item name, so the two lists differ only by their container
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ComponentIdentifier")> _
    Public EventHandlers() As ComponentIdentifier

    <System.Xml.Serialization.XmlArrayItemAttribute("ComponentIdentifier")> _
    Public WebEventHandlers() As ComponentIdentifier

    ''' <summary>
    ''' A single identifier rather than an array, so it appears directly as a SummaryHandler element
    ''' with no item wrapper.
    ''' </summary>
    Public SummaryHandler As ComponentIdentifier

    ''' <summary>
    ''' Each permission entry is written as a perm element inside CodeTablePerms.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("perm")> _
    Public CodeTablePerms() As CodeTablePerm

    ''' <summary>
    ''' An enum written by member name. As a value type with no DefaultValue, it is present in every
    ''' load reply, as are the two Booleans after it.
    ''' </summary>
    Public DuplicateRecordCheck As BatchDuplicateRecordCheckType

    Public SupportsAddressValidation As Boolean

    Public AutoSaveOnRowChanged As Boolean

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class BatchDefaultsLoadReply

    Public DataFormItem As DataFormItem

End Class

#End Region

#Region "from type AdHocQueryService"

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryUserGrantedReply

    ''' <summary>
    ''' An attribute with no DefaultValue, so the reply carries it for both true and false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Granted As Boolean

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySaveSmartQueryReply

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SmartQueryID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")> _
Partial Public Class Warning

    ' This is a minimal copy of the reporting services web service proxy
    ' Warning entity, required to test if warnings were returned from
    ' the Report server webservice when the report was published.
    Public Code As String
    Public Severity As String
    Public ObjectName As String
    Public ObjectType As String
    Public Message As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySaveReportToCatalogAndReportServerReply

    ''' <summary>
    ''' Warnings has no XmlArrayItem, so its entries are named after the Warning type. The members
    ''' of each entry follow the XML namespace set on the Warning class rather than the API
    ''' namespace, while ReportID is an attribute of this reply.
    ''' </summary>
    Public Warnings() As Warning
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySaveReportReply

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySaveDataListReply

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataListID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryDataListFeedAlertInfo

    ''' <summary>
    ''' Holds only the field chosen for this member. Because it is declared as
    ''' AdHocQuerySelectField, either of that class's included subclasses may appear here, marked
    ''' with xsi:type.
    ''' </summary>
    Public PublicationDateField As AdHocQuerySelectField

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySmartQueryOutputField)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryDataListOutputField)), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySelectField

    ''' <summary>
    ''' The XmlInclude markers on this class let the serializer accept
    ''' AdHocQuerySmartQueryOutputField and AdHocQueryDataListOutputField wherever
    ''' AdHocQuerySelectField is declared, writing xsi:type to record which one was sent. Without
    ''' them, a subclass instance in such a member could not be serialized.
    ''' </summary>
    Public IDSetFieldInfo As AdHocQueryIDSetFieldInfo

    ''' <summary>
    ''' Each string attribute in this class starts as "" with a matching DefaultValue. An empty
    ''' value is omitted and reads back as "" rather than Nothing.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("")> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ObjectName As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public ColumnName As String = ""

    <System.ComponentModel.DefaultValueAttribute("")> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParentPath As String = ""

    <System.ComponentModel.DefaultValueAttribute("")> _
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayPath As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public AliasName As String = ""

    ''' <summary>
    ''' Starts at AggregateType.None. When the serializer omits the attribute, the reader keeps that
    ''' initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(0)> _
    Public AggregateType As AggregateType = AggregateType.None

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsIDSetField As Boolean = False

    ''' <summary>
    ''' Two separate operators, each starting at EqualTo, so the same field can carry one filter
    ''' operator for a data list and a different one for a smart query.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(0)> _
    Public DataListFilterOperator As ComparisonOperator = ComparisonOperator.EqualTo

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(0)> _
    Public SmartQueryFilterOperator As ComparisonOperator = ComparisonOperator.EqualTo

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsHidden As Boolean = False

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQuerySmartQueryOutputField
    Inherits AdHocQuerySelectField

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryDataListOutputField
    Inherits AdHocQuerySelectField

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryDataListRssFeedInfo

    ''' <summary>
    ''' Three nested select fields are child elements, while ChannelTitle and FeedType are
    ''' attributes on the feed info element. Any select field left as Nothing is omitted.
    ''' </summary>
    Public ItemIDField As AdHocQuerySelectField

    Public ItemTitleField As AdHocQuerySelectField

    Public PublicationDateField As AdHocQuerySelectField

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ChannelTitle As String

    ''' <summary>
    ''' A value-type enum with no DefaultValue, so it is written on every feed info.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FeedType As RSSFeedType

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryRefreshStaticIDSetReply

    ''' <summary>
    ''' The register ID travels as an attribute on the reply element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDSetRegisterID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryGetSettingsReply

    ''' <summary>
    ''' A Boolean child element with no DefaultValue, so it is present in every settings reply.
    ''' </summary>
    Public IncludeBlanksDefault As Boolean

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
Partial Public Class AdHocQueryGetIDByNameReply

    ''' <summary>
    ''' Here ID is a child element, unlike the ID of CodeTableEntryAddReply, which is an attribute.
    ''' Each reply must be read according to its own shape.
    ''' </summary>
    Public ID As System.Guid

End Class

#End Region

End Namespace
