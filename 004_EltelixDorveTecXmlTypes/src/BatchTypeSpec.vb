''' <summary>
''' Maps a batch type definition in the bb_dorvetec_batchtype namespace onto public fields that
''' XmlSerializer fills, and CreateFromXML reads one from XML text. Elements without an explicit
''' namespace take the class's namespace. The schema set is built once for the type, in the shared
''' initializer, before CreateFromXML first runs. Several fields reuse one type under different
''' element names, so the element name, not the type, decides which field a value lands in.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_batchtype", IsNullable:=False)>  _
Public Class BatchTypeSpec
    Inherits CatalogBase

    ''' <summary>
    ''' If building this schema set throws, the type initializer fails, and every later use of
    ''' BatchTypeSpec throws too.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("BatchTypeSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ResourceFile As ComponentIdentifier

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public AddRowDataFormTemplate As BatchRowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public EditRowDataFormTemplate As BatchRowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CommitRowDataForms As CommitRowSpecs

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public BatchDeleteRowRecordOperation As BatchRowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public DeleteBatchRecordOperation As BatchRowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public RowContextWindow As RowContextWindowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ValidationReport As BatchRowSpec

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ControlReport As BatchReportInfo

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ExceptionReport As BatchReportInfo

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public SummaryPanelHandler As ComponentIdentifier

    ''' <summary>
    ''' EventHandlers and WebEventHandlers use the same item name, BatchEventHandler, so only the
    ''' wrapper element named after each field keeps the two lists apart when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("BatchEventHandler", IsNullable:=false)> _
    Public EventHandlers As ComponentIdentifier()

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("BatchEventHandler", IsNullable:=false)> _
    Public WebEventHandlers As ComponentIdentifier()

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CommitHandler As BatchCommitHandler

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)> _
    Public DefaultSelectedFields As String()

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public NetCommunityProcessor As ComponentIdentifier

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)> _
    Public FieldsRequiredByDesign As String()

    ''' <summary>
    ''' Items here are also named Field but hold BatchFieldToInclude objects rather than strings, so
    ''' a Field element's shape depends on its wrapper: FieldsToInclude, or one of
    ''' DefaultSelectedFields, FieldsRequiredByDesign and FieldsToHideInImport.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)> _
    Public FieldsToInclude As BatchFieldToInclude()

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)> _
    Public FieldsToHideInImport As String()

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public DuplicateRecordCheck As BatchDuplicateRecordCheckType

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("AttributeRecordTypeMap", IsNullable:=false)> _
    Public AttributeRecordTypeMappings As BatchAttributeRecordTypeMap()

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public AddressValidation As BatchAddressValidation

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BatchTemplateID As System.Guid

    ''' <summary>
    ''' XmlSerializer pairs this flag with BatchTemplateID: the attribute is written only when the
    ''' flag is True, and reading sets the flag True only when the attribute is present. A Guid
    ''' cannot be Nothing, so only this flag tells a missing BatchTemplateID from a default one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public BatchTemplateIDSpecified As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BaseTableName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Category As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ProjectedAmountColumn As String

    ''' <summary>
    ''' The DefaultValue and the initializer must agree: the attribute is left out when the value is
    ''' true, and an absent attribute leaves the initializer's true in place. Setting AllowImport to
    ''' False writes AllowImport="false", while leaving it True writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(true)> _
    Public AllowImport As Boolean = true

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public UseReviewWorkflow As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public DisableAddNewRow As Boolean = false

    ''' <summary>
    ''' With bValidate the XML is checked against BatchTypeSpec.xsd while it is read; without it, it is only deserialized.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As BatchTypeSpec
        Return Common.CreateFromXML(Of BatchTypeSpec)(xml, _schemaSet, bValidate)
    End Function
End Class
