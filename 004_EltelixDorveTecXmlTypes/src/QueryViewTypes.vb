''' <summary>
''' Used when the query view is implemented as a view. ViewSQL is a child element, and ViewName
''' and IsExternalView are attributes of the ViewImplementation element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewView

    ''' <summary>
    ''' Written as a child element holding the SQL text. Characters such as &lt; and &amp; are
    ''' escaped on write and restored on read, so the statement round-trips unchanged. A Nothing
    ''' value leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ViewSQL As String

    ''' <summary>
    ''' There is no DefaultValue, so the attribute is written whenever the field is not Nothing, an
    ''' empty string included. A missing attribute reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ViewName As String

    ''' <summary>
    ''' Only True is written, as IsExternalView="true", and a missing attribute reads as the
    ''' initializer False. The initializer and DefaultValue(false) must change together, or a False
    ''' value would come back as the initializer after a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsExternalView As Boolean = false
End Class

''' <summary>
''' Used when the query view is implemented as a table-valued function. CreateFunctionSQL and
''' Parameters are child elements, while FunctionName is an attribute of the TVFImplementation
''' element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewTableValuedFunction

    ''' <summary>
    ''' Holds SQL text as element content. As with ViewSQL, markup characters are escaped by the
    ''' writer, and Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CreateFunctionSQL As String

    ''' <summary>
    ''' Uses QueryViewParameterInfo, the same type ExportDefinitionParameters uses. Its FormMetaData
    ''' child is therefore read from bb_dorvetec_commontypes, while the Parameters element itself
    ''' stays in bb_dorvetec_queryview.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public Parameters As QueryViewParameterInfo

    ''' <summary>
    ''' Optional. When present, QueryViewSpec.Validate requires its RecordIDParameter.
    ''' </summary>
    Public Context As ContextInformation

    ''' <summary>
    ''' Written as an attribute whenever it is not Nothing, an empty string included. When the
    ''' attribute is absent it reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FunctionName As String
End Class

''' <summary>
''' Parameter definition for a table-valued function, made up of form metadata and optional load
''' information.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewParameterInfo

    ''' <summary>
    ''' FormMetaData is read and written in the bb_dorvetec_commontypes namespace, not
    ''' bb_dorvetec_queryview. The element only matches when that namespace is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    ''' <summary>
    ''' Stays in bb_dorvetec_queryview, unlike its FormMetaData sibling. Its two values travel as
    ''' attributes of ParameterLoadDataFormInfo, and Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public LoadDataFormInfo As ParameterLoadDataFormInfo
End Class

''' <summary>
''' Both members are attributes on the LoadDataFormInfo element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class ParameterLoadDataFormInfo

    ''' <summary>
    ''' A Guid attribute with no DefaultValue and no Specified companion, so it is written on every
    ''' serialization, even when never assigned. A document without it still reads, and the field
    ''' keeps its default value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormInstanceID As System.Guid

    ''' <summary>
    ''' Both Nothing and the empty string are left out on write, and a missing attribute reads back
    ''' as the initializer. So a field holding Nothing comes back as the empty string after a round
    ''' trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public RecordIDFieldName As String = ""
End Class

''' <summary>
''' The output section of a query view: two lists, each written as a wrapper element named after its
''' field, with one child element per entry. Neither list has a DefaultValue or a Specified flag, so
''' a Nothing array simply leaves its wrapper out.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewOutput

    ''' <summary>
    ''' Example: an array of three fields whose middle entry is Nothing is written as two
    ''' OutputField elements and reads back as a two-element array, so indexes can shift after a
    ''' round trip. An empty array writes an empty OutputFields wrapper while Nothing writes none,
    ''' so readers must handle both.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false)> _
    Public OutputFields As QueryViewOutputField()

    ''' <summary>
    ''' Each entry is an IdentifyingField element carrying only a Name attribute. The same
    ''' IsNullable false rule drops Nothing entries on write.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("IdentifyingField", IsNullable:=false)> _
    Public IdentifyingFields As QueryViewIdentifyingField()
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewOutputField

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public LookupInfo As QueryViewLookupInfo

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public InstalledProductList As InstalledProductsType

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public OutputFieldHiddenCondition As HiddenCondition

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CurrencyField As CurrencyField

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public Hierarchy As QueryViewHierarchy

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsHidden As Boolean = false

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Category As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(FormFieldDataType.[String])> _
    Public DataType As FormFieldDataType = FormFieldDataType.[String]

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsDefaultOutput As Boolean = false

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public Format As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsGroupByField As Boolean = false

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsEncryptedField As Boolean = false

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public CategoryResourceKey As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public AllowMonthDayOnFuzzyDate As Boolean = false
End Class

''' <summary>
''' One entry of QueryViewOutput.IdentifyingFields. It has no XmlRoot, so it is only read or written
''' as a child of that list.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewIdentifyingField

    ''' <summary>
    ''' Written when not Nothing. An empty string gives Name="", which still counts as present when
    ''' read back.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String
End Class

''' <summary>
''' Wrapper for the Extensibility element. Its only content is the list of Table entries.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewSpecExtensibility

    ''' <summary>
    ''' The wrapper takes the field name, so the XML shape is a Tables element with Table children.
    ''' Nothing omits Tables, and Nothing entries are skipped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Table", IsNullable:=false)> _
    Public Tables As QueryViewSpecExtensibleTable()
End Class

''' <summary>
''' Name and Alias are both XML attributes on a Table element. Nothing marks either one as
''' required.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Serializable()>  _
Public Class QueryViewSpecExtensibleTable

    ''' <summary>
    ''' There is no DefaultValue, so Name is written whenever it is not Nothing and reads back as
    ''' Nothing when the attribute is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <summary>
    ''' The brackets only escape the VB keyword Alias. The XML attribute is named plain Alias, so
    ''' documents use that name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public [Alias] As String
End Class

''' <summary>
''' XmlInclude lists every subclass the serializer may meet through this base type. It must be
''' kept in step with the item mappings on QueryViewSpec.RelationshipOperations.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddTVFRelationshipOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddRelatedViewOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddToParentViewOperation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CloneRelationshipsOperation)),  _
 System.Serializable()>  _
Public MustInherit Class RelationshipOperationBase
End Class

''' <summary>
''' Carries ParentView and ParentViewRelatedField where AddRelatedViewOperation carries RelatedView
''' and RelatedField; otherwise the two have the same attributes and defaults.
''' RelationshipOperationBase declares no members, so every shared attribute is declared separately
''' in each class and must be kept in step by hand.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class AddToParentViewOperation
    Inherits RelationshipOperationBase

    ''' <summary>
    ''' Like the other plain string attributes here, it is written whenever it is not Nothing and
    ''' left as Nothing when absent from the input.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParentView As String

    ''' <summary>
    ''' There is no default, so an empty string is written as an empty attribute rather than left
    ''' out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParentViewRelatedField As String

    ''' <summary>
    ''' Field, PathAlias and DisplayAlias carry no defaults, so each is written exactly as given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Field As String

    ''' <summary>
    ''' Read and written independently of DisplayAlias. Nothing in this class ties the two together.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PathAlias As String

    ''' <summary>
    ''' Auto is never written, and any other member is written as its enum text. A document naming a
    ''' value the enum does not define fails to read. A missing attribute reads as Auto from the
    ''' initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(QueryViewRelationshipCardinalityType.Auto)> _
    Public Cardinality As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto

    ''' <summary>
    ''' When absent from the input it reads as Nothing, not as the empty string, unlike
    ''' DisplayAliasResourceKey.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayAlias As String

    ''' <summary>
    ''' The empty string and Nothing are both omitted on write, and a missing attribute reads back
    ''' as the empty initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public DisplayAliasResourceKey As String = ""

    ''' <summary>
    ''' Only True is written. Keep the initializer and DefaultValue(false) equal, or False values
    ''' would not survive a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public Obsolete As Boolean = false
End Class

''' <summary>
''' The smallest relationship operation: one Source attribute, with no defaults and no child
''' elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class CloneRelationshipsOperation
    Inherits RelationshipOperationBase

    ''' <summary>
    ''' Written when not Nothing. The class keeps it as a plain string and checks nothing about it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Source As String
End Class

''' <summary>
''' Carries LinkFunction, LinkField and JoinParameters in place of a related view. Unlike the two
''' view operations, it has no Cardinality attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class AddTVFRelationshipOperation
    Inherits RelationshipOperationBase

    ''' <summary>
    ''' A plain attribute with no default, written whenever it is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public LinkFunction As String

    ''' <summary>
    ''' Same rule as LinkFunction. The two are read and written independently.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public LinkField As String

    ''' <summary>
    ''' Declared here again rather than on RelationshipOperationBase, so a change to Field must be
    ''' repeated in each operation class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Field As String

    ''' <summary>
    ''' Written whenever not Nothing; an empty string is kept as an empty attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PathAlias As String

    ''' <summary>
    ''' A single string attribute that this class keeps unparsed.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public JoinParameters As String

    ''' <summary>
    ''' Reads back as Nothing when absent, since it has no initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayAlias As String

    ''' <summary>
    ''' Omitted when empty or Nothing, and restored to the empty initializer when missing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public DisplayAliasResourceKey As String = ""

    ''' <summary>
    ''' Same rule as on the other operations: only True appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public Obsolete As Boolean = false
End Class

''' <summary>
''' All members are attributes on the AddRelatedView element. The ones carrying a DefaultValue
''' are left out when they hold that default.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Serializable()>  _
Public Class AddRelatedViewOperation
    Inherits RelationshipOperationBase

    ''' <summary>
    ''' No default, so it is written whenever not Nothing, an empty string included.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Field As String

    ''' <summary>
    ''' Absent attributes leave this Nothing; nothing here requires it to be set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RelatedView As String

    ''' <summary>
    ''' Independent of RelatedView; the class does not check that both are present.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RelatedField As String

    ''' <summary>
    ''' Written as given whenever it is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PathAlias As String

    ''' <summary>
    ''' As on AddToParentViewOperation, Auto is both the initializer and the DefaultValue, so it is
    ''' omitted on write and restored when missing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(QueryViewRelationshipCardinalityType.Auto)> _
    Public Cardinality As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto

    ''' <summary>
    ''' Has no initializer, so a missing attribute reads as Nothing, unlike DisplayAliasResourceKey.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayAlias As String

    ''' <summary>
    ''' Omitted when it is the empty string or Nothing, and reads back as the empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public DisplayAliasResourceKey As String = ""

    ''' <summary>
    ''' False is never written, so only True appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public Obsolete As Boolean = false
End Class

''' <summary>
''' Mixes two forms: JoinField is a child element, while BusinessProcessID and Caption are
''' attributes of the same element. Moving a member between the two forms changes the XML this type
''' accepts.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class BusinessProcessOutput

    ''' <summary>
    ''' Written as a child element and omitted when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public JoinField As String

    ''' <summary>
    ''' A Guid attribute without a Specified flag, so it is written on every serialization, set or
    ''' not.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BusinessProcessID As System.Guid

    ''' <summary>
    ''' No default; written whenever it is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String
End Class

''' <summary>
''' Wraps a single parameter block. A Nothing Parameters value leaves the element out of the
''' XML.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionParameters

    ''' <summary>
    ''' Same type as QueryViewTableValuedFunction.Parameters, so both places share the FormMetaData
    ''' namespace rule and the LoadDataFormInfo attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public Parameters As QueryViewParameterInfo
End Class

''' <summary>
''' Actions is the only member, so when the array is Nothing an instance of this class serializes as
''' an empty element.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionPostSaveActions

    ''' <summary>
    ''' Items are written as &lt;Action&gt; children inside an &lt;Actions&gt; wrapper.
    ''' IsNullable:=false means Nothing entries are skipped instead of written as nil. A Nothing
    ''' array leaves out the whole wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)> _
    Public Actions As ExportDefinitionPostSaveActionType()
End Class

''' <summary>
''' One post-save action. This class declares only ExecuteRecordOperation, which is written as a
''' child element.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionPostSaveActionType

    ''' <summary>
    ''' Qualified in bb_dorvetec_commontypes while its Action parent is in bb_dorvetec_queryview. A
    ''' Nothing value writes an Action element with no child.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public ExecuteRecordOperation As ExecuteRecordOperationActionDescriptor
End Class

''' <summary>
''' Three attribute-only strings. None has a DefaultValue, so each is written whenever it is not
''' Nothing, including when it is empty.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview")>  _
Public Class ExportDefinitionAdditionalDefaultField

    ''' <summary>
    ''' Read and written independently of the other two attributes. Nothing here requires any of
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PathAlias As String

    ''' <summary>
    ''' Absent from the input, it reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayAlias As String

    ''' <summary>
    ''' For example, FieldName="" in the input reads back as an empty string, while a missing
    ''' FieldName reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FieldName As String
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSearchList

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute(Namespace:="bb_dorvetec_commontypes", IsNullable:=false)> _
    Public FormFieldOverrides As FormFieldOverride()

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As System.Guid
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TranslationList

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> _
    Public Options As TranslationListOption()
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TranslationListOption

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public InstalledProductList As InstalledProductsType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Value As String
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewHierarchy

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TableName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IdentifyingColumnName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public MatchingColumnName As String
End Class

''' <summary>
''' The list builder section of a query view: the columns a list built on the view offers.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_queryview")> _
Public Class QueryViewListBuilderDescriptor

    ''' <summary>
    ''' There is no XmlArray attribute, but the serializer still wraps arrays in an element named
    ''' after the field. The XML shape is therefore a Columns element with Column children.
    ''' Declaring Columns() As T gives the same array type as As T().
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Column", IsNullable:=False)> _
    Public Columns() As QueryViewListBuilderColumn
End Class
