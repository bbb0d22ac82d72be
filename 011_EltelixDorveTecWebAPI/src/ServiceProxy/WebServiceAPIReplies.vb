' Defines the reply messages of a web service API as plain public-field classes that the
' XmlSerializer turns into XML and back, with every type placed in one shared XML namespace.
' Several replies reuse the same building blocks. ListOutput, with its field metadata and string
' rows, carries tabular results for the ad-hoc, smart-query and search-list replies.
' QueryViewTreeNode and KpiInstanceTreeFolder contain arrays of their own type and so form trees,
' and the deferred replies wrap the reply they complete in OriginalReply. Members marked
' DefaultValue are left out of the XML when they hold that value, and members marked XmlAttribute
' are written as attributes rather than child elements.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Collections.Generic



Namespace ServiceProxy

#Region "Ad Hoc"
    '<summary>
    'Returns the results of the provided ad-hoc sql statement
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class AdHocQueryProcessReply
        ''' <summary>
        ''' Sql is a child element; a Nothing string produces no element, so a reader should treat
        ''' Nothing as absent rather than empty.
        ''' </summary>
        Public Sql As String
        ''' <summary>
        ''' Output uses the shared ListOutput shape, so the code that reads list and search-list
        ''' results can also read ad-hoc results.
        ''' </summary>
        Public Output As ListOutput
        ''' <summary>
        ''' HasEncryptedFields has no DefaultValue, so it is written as an element even when False.
        ''' </summary>
        Public HasEncryptedFields As Boolean
        ''' <summary>
        ''' RecordTypeID is an attribute of the reply element; a Guid is a value type, so the
        ''' attribute is always written, even when never assigned.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> Public RecordTypeID As System.Guid
    End Class
#End Region

#Region "List Query"
    ''' <summary>
    ''' Returns the results of a List or SearchList query
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class ListOutput
        ''' <summary>
        ''' Each column definition is written as an f element inside the Fields wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
        Public Fields() As ListOutputMetaField
        ''' <summary>
        ''' Each row is an r element; with IsNullable False, a Nothing entry in the array produces
        ''' no element, so a reader can receive fewer r elements than the array held.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=False)> _
        Public Rows() As ListOutputRow
        ''' <summary>
        ''' Name defaults to an empty string in both the initializer and DefaultValue, so an empty
        ''' name is omitted on write and comes back as an empty string, not Nothing, on read.
        ''' </summary>
        <XmlAttribute, DefaultValue("")> Public Name As String = ""
        ''' <summary>
        ''' HadMoreResults is omitted when False, and an absent attribute leaves the initializer's
        ''' False in place, so only a True value ever appears in the XML.
        ''' </summary>
        <XmlAttribute, DefaultValue(False)> Public HadMoreResults As Boolean = False
        ''' <summary>
        ''' RowCount has no DefaultValue, so a count of 0 is still written; nothing in this class
        ''' derives it from the length of Rows.
        ''' </summary>
        <XmlAttribute()> Public RowCount As Integer
    End Class

    '<summary>
    'Field definition for a ListOutput
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class ListOutputMetaField
        ''' <summary>
        ''' Name and every other member of this class are attributes of the f element, so a field
        ''' definition is a single element with no child content.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> Public Name As String
        ''' <summary>
        ''' DataType starts at the enum's zero value (Nothing) and has no DefaultValue, so it is
        ''' always written, even when unset.
        ''' </summary>
        <XmlAttribute()> Public DataType As FormFieldDataType = Nothing
        ''' <summary>
        ''' IsPrimaryKey, AllowMonthDayOnFuzzyDate and IsHidden appear only when True; a missing
        ''' attribute reads back as the initializer's False.
        ''' </summary>
        <XmlAttribute, DefaultValue(False)> Public IsPrimaryKey As Boolean = False
        <XmlAttribute, DefaultValue(False)> Public AllowMonthDayOnFuzzyDate As Boolean = False
        <XmlAttribute, DefaultValue(False)> Public IsHidden As Boolean = False
        <XmlAttribute, DefaultValue("")> Public Format As String = ""
        ''' <summary>
        ''' FieldID and UniqueName have no initializer or DefaultValue, so Nothing produces no
        ''' attribute and reads back as Nothing, while Format and CurrencyFieldID read back as empty
        ''' strings when absent.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> Public FieldID As String
        <DefaultValue(""), XmlAttribute()> Public CurrencyFieldID As String = ""
        <Xml.Serialization.XmlAttributeAttribute()> Public UniqueName As String

    End Class

    ''' <summary>
    ''' A row of output for a ListOutput
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class ListOutputRow

        ''' <summary>
        ''' Every cell is a string in a v element, so numbers, dates and other typed values arrive
        ''' as text for the reader to parse.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("v")> _
        Public Values() As String

    End Class
#End Region

#Region "Query"
    '<summary>
    'Retrieves a list of SmartQuery queries matching the provided filter
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class SmartQueryLoadReply
        ''' <summary>
        ''' Output carries the query's rows in the shared ListOutput shape.
        ''' </summary>
        Public Output As ListOutput
        ''' <summary>
        ''' FieldNames items are written as f elements, the same item name ListOutput uses for its
        ''' field metadata, although here each item is a plain string.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
        Public FieldNames() As String
        ''' <summary>
        ''' TvfName, TvfParameterList and RecordTypeID are attributes of the reply element; the two
        ''' strings are omitted when Nothing, and the Guid is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> Public TvfName As String
        <System.Xml.Serialization.XmlAttributeAttribute()> Public TvfParameterList As String
        <System.Xml.Serialization.XmlAttributeAttribute()> Public RecordTypeID As Guid
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class SmartQueryLoadGetDeferredResultReply
        ''' <summary>
        ''' OriginalReply wraps a complete SmartQueryLoadReply, so code that reads the immediate
        ''' reply can read the deferred one by unwrapping this field.
        ''' </summary>
        Public OriginalReply As SmartQueryLoadReply
    End Class
#End Region

#Region "SearchList"
    '<summary>
    'Retrieves a list of SearchLists matching the provided filter
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class SearchListLoadReply
        ''' <summary>
        ''' Output holds the search-list results in the shared ListOutput shape.
        ''' </summary>
        Public Output As ListOutput
        ''' <summary>
        ''' Filter is a DataFormItem from the imported DataForms namespace and is omitted when
        ''' Nothing.
        ''' </summary>
        Public Filter As DataFormItem
        ''' <summary>
        ''' TaskHistoryID is a child element here, not an attribute, and because it is a Guid it is
        ''' always written.
        ''' </summary>
        Public TaskHistoryID As System.Guid
    End Class
#End Region

#Region "Automated Actions"
#Region "RecordOperations"
    '<summary>
    'Performs a record operation and returns a data form as a result of the success or failure of the action
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class RecordOperationPerformReply
    End Class

    '<summary>
    'Performs a record operation and returns a task ID that can be used to obtain the result of a deferred
    'operation.
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class RecordOperationPerformGetDeferredResultReply
        ''' <summary>
        ''' OriginalReply wraps a RecordOperationPerformReply, whose class body declares no members,
        ''' so it serializes as an empty element.
        ''' </summary>
        Public OriginalReply As RecordOperationPerformReply
    End Class

    ''<summary>
    ''Returns metadata about a RecordOperation
    ''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class RecordOperationGetMetaDataReply
        ''' <summary>
        ''' Name, RecordOperationID and the three object members that follow are child elements,
        ''' while ImplementationType, HasAppUser and TSLong are attributes of the reply element.
        ''' </summary>
        Public Name As String
        Public RecordOperationID As System.Guid
        ''' <summary>
        ''' ParameterDefinition, Context and RecordOperationSpec are nested objects, each left out
        ''' of the XML when Nothing.
        ''' </summary>
        Public ParameterDefinition As FormMetaData
        Public Context As ContextInformation
        Public RecordOperationSpec As RecordOperationSpec
        ''' <summary>
        ''' ImplementationType starts at the enum's zero value and has no DefaultValue, so it is
        ''' always written.
        ''' </summary>
        <XmlAttribute()> Public ImplementationType As CatalogImplementationType = Nothing
        ''' <summary>
        ''' HasAppUser is written only when True.
        ''' </summary>
        <XmlAttribute(), DefaultValue(False)> Public HasAppUser As Boolean = False
        ''' <summary>
        ''' TSLong is a Long attribute with no DefaultValue, so a value of 0 is still written.
        ''' </summary>
        <XmlAttribute()> Public TSLong As Long
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class RecordOperationGetPromptReply
        ''' <summary>
        ''' PromptText is omitted when Nothing, but TimeOutSeconds has no default, so 0 is written
        ''' as 0 rather than left out.
        ''' </summary>
        Public PromptText As String
        Public TimeOutSeconds As Integer
    End Class

#End Region

#End Region

#Region "QueryViews"
    '<summary>
    'Retrieves a tree node of the provided object
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewGetTreeNodeReply
        ''' <summary>
        ''' QueryViewTreeNode carries the requested node together with its nested Nodes, Fields and
        ''' IdentifyingFields.
        ''' </summary>
        Public QueryViewTreeNode As QueryViewTreeNode
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewTreeNode
        ''' <summary>
        ''' ID and the string members through LinkColumn are child elements with no defaults; a
        ''' Nothing string is omitted, and the Guid is always written.
        ''' </summary>
        Public ID As System.Guid
        Public ParentObjectName As String
        Public ObjectName As String
        Public PathAlias As String
        Public ViewPath As String
        Public ParentColumn As String
        Public LinkColumn As String
        ''' <summary>
        ''' IsRoot, Category, ObjectType, JoinType and JoinParameters are written only when they
        ''' differ from their initializers, so only nodes that are not plain left-joined, non-root
        ''' views carry them.
        ''' </summary>
        <DefaultValue(False)> Public IsRoot As Boolean = False
        <DefaultValue("")> Public Category As String = ""
        ''' <summary>
        ''' ObjectType defaults to View and JoinType to Left; because each initializer matches its
        ''' DefaultValue, an omitted element reads back as that same value.
        ''' </summary>
        <DefaultValue(QueryObjectType.View)> Public ObjectType As QueryObjectType = QueryObjectType.View
        <DefaultValue(ServiceProxy.JoinType.Left)> Public JoinType As JoinType = ServiceProxy.JoinType.Left
        <DefaultValue("")> Public JoinParameters As String = ""
        ''' <summary>
        ''' Fields has no XmlArrayItem name, so each entry is written under its type name,
        ''' QueryViewField.
        ''' </summary>
        Public Fields() As QueryViewField
        ''' <summary>
        ''' Nodes holds children of the same type, so the tree nests in the XML; each child must be
        ''' a distinct object, because the XmlSerializer rejects circular references.
        ''' </summary>
        Public Nodes() As QueryViewTreeNode
        <System.Xml.Serialization.XmlArrayItemAttribute("QueryViewIdentifyingField")> Public IdentifyingFields() As QueryViewIdentifyingField
        <DefaultValue("")> Public DisplayAlias As String = ""
        ''' <summary>
        ''' DisplayPath, unlike DisplayAlias, has no initializer or default, so it reads back as
        ''' Nothing when absent.
        ''' </summary>
        Public DisplayPath As String
        <DefaultValue("")> Public ExportColumnHeaderPrefix As String = ""
        ''' <summary>
        ''' ChildNodeCount is an attribute omitted when 0, and it is stored independently of the
        ''' Nodes array in this class.
        ''' </summary>
        <XmlAttribute, DefaultValue(0)> Public ChildNodeCount As Integer = 0
        <XmlAttribute(), DefaultValue(False)> Public UseInReportModelGenerator As Boolean = False
        ''' <summary>
        ''' Cardinality starts at the enum's zero value and is always written, since it has no
        ''' DefaultValue.
        ''' </summary>
        <XmlAttribute()> Public Cardinality As QueryViewRelationshipCardinalityType = Nothing
        ''' <summary>
        ''' RecordTypeID is always written; RecordType is omitted when it is an empty string.
        ''' </summary>
        <XmlAttribute()> Public RecordTypeID As Guid
        <XmlAttribute(), DefaultValue("")> Public RecordType As String = ""
        ''' <summary>
        ''' Obsolete and HasExportParametersForm are attributes written only when True.
        ''' </summary>
        <XmlAttribute(), DefaultValue(False)> Public Obsolete As Boolean = False
        <XmlAttribute(), DefaultValue(False)> Public HasExportParametersForm As Boolean = False
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewField

        ''' <summary>
        ''' Unlike most classes here, QueryViewField has no members marked XmlAttribute, so all of
        ''' its data travels as child elements.
        ''' </summary>
        Public ObjectName As String
        <DefaultValue(False)> Public PrimaryKey As Boolean = False
        <DefaultValue(False)> Public AllowLookup As Boolean = False
        ''' <summary>
        ''' MaxLength is omitted when 0, so 0 and an absent element read back the same.
        ''' </summary>
        <DefaultValue(0)> Public MaxLength As Integer = 0
        ''' <summary>
        ''' IDSetInfo, LookupInfo and Hierarchy are nested objects left out of the XML when Nothing.
        ''' </summary>
        Public IDSetInfo As QueryViewFieldIDSetInfo
        <DefaultValue(False)> Public IsDefaultOutput As Boolean = False
        Public Name As String
        Public Caption As String
        Public Category As String
        ''' <summary>
        ''' DataType has no default, so it is always written and holds the enum's zero value when
        ''' unassigned.
        ''' </summary>
        Public DataType As FormFieldDataType
        ''' <summary>
        ''' IsHidden has no DefaultValue and is always written, while IsEncryptedField and
        ''' AllowMonthDayOnFuzzyDate below appear only when True.
        ''' </summary>
        Public IsHidden As Boolean
        Public LookupInfo As QueryViewLookupInfo
        Public Format As String
        <DefaultValue(False)> Public IsEncryptedField As Boolean = False
        <DefaultValue(False)> Public AllowMonthDayOnFuzzyDate As Boolean = False
        ''' <summary>
        ''' CurrencyFieldID has no initializer here, so an absent element reads back as Nothing,
        ''' whereas the member of the same name on ListOutputMetaField reads back as an empty
        ''' string.
        ''' </summary>
        Public CurrencyFieldID As String
        Public Hierarchy As QueryViewHierarchy
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewFieldIDSetInfo
        ''' <summary>
        ''' Description is the only child element of this class; every other member is an attribute.
        ''' </summary>
        <DefaultValue("")> Public Description As String = ""
        ''' <summary>
        ''' ID, AdHocQueryID and QueryViewID are Guid attributes and are always written.
        ''' </summary>
        <XmlAttribute()> Public ID As System.Guid
        <XmlAttribute()> Public AdHocQueryID As System.Guid
        <XmlAttribute()> Public Name As String
        <XmlAttribute(), DefaultValue("")> Public DbObjectName As String = ""
        ''' <summary>
        ''' ObjectType has no initializer or DefaultValue, so it is always written, starting from
        ''' the enum's zero value.
        ''' </summary>
        <XmlAttribute()> Public ObjectType As IDSetObjectType
        <XmlAttribute()> Public QueryViewID As System.Guid
        <XmlAttribute()> Public Category As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewGetRootListReply
        ''' <summary>
        ''' No XmlArrayItem name is given, so each entry in Rows is written as a QueryView element.
        ''' </summary>
        Public Rows() As QueryView
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryView
        ''' <summary>
        ''' Description, OutputDefinition, ParameterInfo and the two arrays are child elements;
        ''' every member from ID onward is an attribute.
        ''' </summary>
        <DefaultValue("")> Public Description As String = ""
        Public OutputDefinition As QueryViewOutput
        Public ParameterInfo As QueryViewParameterInfo
        <System.Xml.Serialization.XmlArrayItemAttribute("ExportDefinitionPostSaveActionType")> Public ExportDefinitionPostSaveActions() As ExportDefinitionPostSaveActionType
        <System.Xml.Serialization.XmlArrayItemAttribute("ExportDefinitionAdditionalDefaultField")> Public ExportDefinitionAdditionalDefaultFields() As ExportDefinitionAdditionalDefaultField
        ''' <summary>
        ''' ID and RecordTypeID are always written; the string and flag attributes that have
        ''' defaults appear only when they differ from them.
        ''' </summary>
        <XmlAttribute()> Public ID As System.Guid
        <DefaultValue(""), XmlAttribute()> Public ObjectName As String = ""
        <XmlAttribute()> Public RecordTypeID As System.Guid
        <XmlAttribute(), DefaultValue("")> Public DisplayName As String = ""
        <XmlAttribute(), DefaultValue(False)> Public IsRoot As Boolean = False
        <XmlAttribute(), DefaultValue("")> Public RecordType As String = ""
        <XmlAttribute(), DefaultValue(QueryObjectType.View)> Public ObjectType As QueryObjectType = QueryObjectType.View
        ''' <summary>
        ''' PrimaryKeyField has no default, so it is omitted only when Nothing; an empty string is
        ''' still written as an empty attribute.
        ''' </summary>
        <XmlAttribute()> Public PrimaryKeyField As String
        ''' <summary>
        ''' ChildNodeCount matches the member on QueryViewTreeNode but is stored separately here,
        ''' and nothing in this class copies between the two.
        ''' </summary>
        <DefaultValue(0), XmlAttribute()> Public ChildNodeCount As Integer = 0
        <XmlAttribute(), DefaultValue(False)> Public UseInReportModelGenerator As Boolean = False
        <XmlAttribute(), DefaultValue(False)> Public HasExportParametersForm As Boolean = False
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewGetMetaDataReply
        ''' <summary>
        ''' QueryView has its own OutputDefinition member, so this reply can carry an output
        ''' definition in two places; the class does not keep them in step.
        ''' </summary>
        Public ID As System.Guid
        Public QueryView As QueryView
        Public ObjectName As String
        Public OutputDefinition As QueryViewOutput
        ''' <summary>
        ''' Subgroup is a plain element omitted when Nothing.
        ''' </summary>
        Public Subgroup As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewFieldLookupOutputRow
        ''' <summary>
        ''' A lookup row is just two string attributes; ID is a string, not a Guid, so any
        ''' identifier text passes through unchanged.
        ''' </summary>
        <XmlAttribute()> Public Name As String
        <XmlAttribute()> Public ID As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewGetLookUpValuesReply
        ''' <summary>
        ''' Each lookup row is written as an r element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")> Public Values() As QueryViewFieldLookupOutputRow
    End Class

#End Region

#Region "DataForms"
    '<summary>
    'Gets a tree node containing information about the existence of qualifying form objects (data forms, page definitions, etc) 
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class QueryViewGetTreeReply
        ''' <summary>
        ''' Node is the root of a QueryViewTreeNode tree, the same recursive type that
        ''' QueryViewGetTreeNodeReply returns.
        ''' </summary>
        Public Node As QueryViewTreeNode
    End Class
#End Region

#Region "Reply"
    ''<summary>
    'Gets all tabs, groups and tasks for the given page name
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class PageDefinitionGetMetaDataReply
        ''' <summary>
        ''' PageData, Header and the other object and array members are child elements; everything
        ''' from PageName onward is an attribute of the reply element.
        ''' </summary>
        Public PageData As DataFormItem
        Public Header As PageHeader
        Public SummarySection As SectionType
        ''' <summary>
        ''' Tabs, PageActionGroups, History and DockedSections write their items as t, grp, h and
        ''' dps elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("t")> Public Tabs() As PageTab
        <System.Xml.Serialization.XmlArrayItemAttribute("grp")> Public PageActionGroups() As PageActionGroup
        <System.Xml.Serialization.XmlArrayItemAttribute("h")> Public History() As UserPageHistoryItem
        Public NavigationTree As PageNavigationTree
        <System.Xml.Serialization.XmlArrayItemAttribute("dps")> Public DockedSections() As DockedPageSection
        ''' <summary>
        ''' Notifications embeds another reply type, NotificationListForRecordReply, inside the page
        ''' metadata.
        ''' </summary>
        Public Notifications As NotificationListForRecordReply
        Public FormWebShellInfo As PageDefinitionFormWebShellInfo
        <XmlAttribute()> Public PageName As String
        <XmlAttribute()> Public ContextRecordType As String
        ''' <summary>
        ''' CatalogTimeStamp is a Long attribute with no default, so it is always written, 0
        ''' included.
        ''' </summary>
        <XmlAttribute()> Public CatalogTimeStamp As Long
        <XmlAttribute(), DefaultValue("")> Public HelpKey As String = ""
        <XmlAttribute()> Public ExpressionDataFormID As System.Guid
        ''' <summary>
        ''' IsCustomizable has no DefaultValue, so False is written explicitly, unlike
        ''' HideExplorerBar, which appears only when True.
        ''' </summary>
        <XmlAttribute()> Public IsCustomizable As Boolean
        <XmlAttribute(), DefaultValue(False)> Public HideExplorerBar As Boolean = False
        ''' <summary>
        ''' UIName is omitted only when Nothing.
        ''' </summary>
        <XmlAttribute()> Public UIName As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class DataFormWebUIEnabledInfo
        ''' <summary>
        ''' The attribute e is omitted when 0, and an absent e reads back as the initializer's 0.
        ''' </summary>
        <XmlAttribute(), DefaultValue(0)> Public e As Integer = 0
        ''' <summary>
        ''' id is a Guid attribute and always written; the attribute names follow the field names
        ''' exactly, so the XML uses lower-case e and id.
        ''' </summary>
        <XmlAttribute()> Public id As System.Guid
    End Class

    '' Contains WebShell relevant information that a form's open event needs to know, e.g. whether the WebShell is enabled for the form
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class PageDefinitionFormWebShellInfo
        ''' <summary>
        ''' Each entry in FormList is written as an f element carrying the e and id attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")> Public FormList() As DataFormWebUIEnabledInfo
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class UserPageHistoryItem
        ''' <summary>
        ''' Name and ImageKey are attributes omitted only when Nothing, while ContextRecordID is
        ''' also omitted when it is an empty string.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> Public Name As String
        <Xml.Serialization.XmlAttributeAttribute()> Public ImageKey As String
        <XmlAttribute(), DefaultValue("")> Public ContextRecordID As String = ""
        ''' <summary>
        ''' DateAdded is a Date attribute with no default, so it is always written in the
        ''' XmlSerializer's dateTime text form.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> Public DateAdded As Date
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class NotificationListForRecordReply
        ''' <summary>
        ''' Each notification is written as an n element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("n")> Public Notifications() As NotificationInformation
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class NotificationInformation
        ''' <summary>
        ''' Every member is a child element; ID and DisplayNotificationWindow have no defaults and
        ''' are always written.
        ''' </summary>
        Public ID As System.Guid
        Public Name As String
        Public Message As String
        Public DisplayNotificationWindow As Boolean
        ''' <summary>
        ''' Type is bracketed because it is a reserved word in Visual Basic; the element is still
        ''' named Type.
        ''' </summary>
        Public [Type] As NotificationType
        Public RecordType As String
        ''' <summary>
        ''' RecordID is a string, not a Guid, so it is omitted when Nothing.
        ''' </summary>
        Public RecordID As String
    End Class

#End Region

#Region "PageDefinitions"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class PageDefinitionGetListByRecordTypeReply
        ''' <summary>
        ''' Each row is an r element carrying only the ID and Name attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")> Public Rows() As PageDefinitionGetListByRecordTypeResultRow
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class PageDefinitionGetListByRecordTypeResultRow
        <Xml.Serialization.XmlAttributeAttribute()> Public ID As System.Guid
        <Xml.Serialization.XmlAttributeAttribute()> Public Name As String
    End Class
#End Region

#Region "Notifications"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class NotificationGetByRecordTypeReply
        ''' <summary>
        ''' The items are named Notifications, the same as the array's wrapper element, so the XML
        ''' nests Notifications elements inside a Notifications element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Notifications")> Public Notifications() As Notification
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class Notification
        <Xml.Serialization.XmlAttributeAttribute()> Public ID As System.Guid
        <Xml.Serialization.XmlAttributeAttribute()> Public Message As String
        <Xml.Serialization.XmlAttributeAttribute()> Public Name As String
        ''' <summary>
        ''' DisplayInWindow is written only when True, whereas DisplayNotificationWindow on
        ''' NotificationInformation has no default and is always written.
        ''' </summary>
        <XmlAttribute(), DefaultValue(False)> Public DisplayInWindow As Boolean = False
    End Class

#End Region

#Region "Merge Tasks"
    '<summary>
    'Returns meta-data about a merge task
    '</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Partial Public Class MergeTaskGetMetaDataReply
        ''' <summary>
        ''' FormDefinition is the only child element; the other members are attributes of the reply
        ''' element.
        ''' </summary>
        Public FormDefinition As MergeTaskFormDefinition
        <Xml.Serialization.XmlAttributeAttribute()> Public ID As System.Guid
        <Xml.Serialization.XmlAttributeAttribute()> Public Name As String
        ''' <summary>
        ''' Description alone has an empty-string default, so it reads back as an empty string when
        ''' absent, while Name, ContextRecordType and SpName read back as Nothing.
        ''' </summary>
        <XmlAttribute(), DefaultValue("")> Public Description As String = ""
        <Xml.Serialization.XmlAttributeAttribute()> Public ContextRecordType As String
        <Xml.Serialization.XmlAttributeAttribute()> Public SpName As String
    End Class
#End Region

#Region "KPi"

    ''''''<summary>
    '''''The result of querying for whether the current KPI is web-enabled
    '''''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Partial Class KpiSupportsWebUIReply
        ''' <summary>
        ''' WebUIEnabled has no DefaultValue, so False is written explicitly rather than implied by
        ''' absence.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> Public WebUIEnabled As Boolean
    End Class

    <Serializable(), System.Diagnostics.DebuggerStepThroughAttribute(), _
     GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Partial Class KpiInstanceTreeFolder
        ''' <summary>
        ''' Nodes are written as n elements; Folders has no item name, so nested folders appear as
        ''' KpiInstanceTreeFolder elements and the folder tree can nest to any depth.
        ''' </summary>
        <XmlArrayItemAttribute("n")> Public Nodes() As KpiInstanceTreeNode
        Public Folders() As KpiInstanceTreeFolder
        ''' <summary>
        ''' Name is the folder's only attribute.
        ''' </summary>
        <XmlAttributeAttribute()> Public Name As String
    End Class

    <Serializable(), System.Diagnostics.DebuggerStepThroughAttribute(), _
      GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
      XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
      System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Partial Class KpiInstanceTreeNode
        ''' <summary>
        ''' Description is the only child element and is omitted when empty; every other member is
        ''' an attribute.
        ''' </summary>
        <DefaultValue("")> Public Description As String = ""
        <Xml.Serialization.XmlAttributeAttribute()> Public ID As System.Guid
        <Xml.Serialization.XmlAttributeAttribute()> Public KpiCatalogID As System.Guid
        <XmlAttributeAttribute()> Public Name As String
        ''' <summary>
        ''' GoalType, GoalValue, DecimalDigits and CurrencyID have no defaults, so each is always
        ''' written, zero values included.
        ''' </summary>
        <XmlAttributeAttribute()> Public GoalType As KpiGoalType
        ''' <summary>
        ''' GoalValue is a Decimal, so it travels as exact decimal text, not a binary floating-point
        ''' value.
        ''' </summary>
        <XmlAttributeAttribute()> Public GoalValue As Decimal
        <XmlAttributeAttribute()> Public DecimalDigits As Integer
        <XmlAttributeAttribute()> Public CurrencyID As System.Guid
    End Class
#End Region

End Namespace
