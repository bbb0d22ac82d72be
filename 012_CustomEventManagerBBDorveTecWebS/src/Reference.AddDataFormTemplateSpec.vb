' Defines XML-serializable catalog spec classes: a translation function, an add data form, a task
' wizard, a view data form and a SQL view, plus the nested types they hold. Every property setter
' stores its value in a private backing field and then calls RaisePropertyChanged with the
' property's name. The spec classes get that method from CatalogBase, while the nested classes
' declare their own PropertyChanged event and raiser. XmlSerializer reads the attributes to map
' each property to a child element, written in its Order, or to an XML attribute. An attribute
' that has a DefaultValue is left out of the output whenever it holds that default. Every element
' and attribute keeps its type's XML namespace unless it names another one.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_translationfunction")>  _
Partial Public Class TranslationFunctionSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Catalog spec for a translation function, mapped to the bb_dorvetec_translationfunction XML
    ''' namespace. RaisePropertyChanged is not declared here, so it comes from the base class.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Backs the Parameters element, which is written second. While this is Nothing, no Parameters
    ''' element is written.
    ''' </summary>
    Private parametersField As TranslationFunctionParameterInfo

    Private recordTypeField As String

    ''' <summary>
    ''' The initializer matches DefaultValue(false) on RequiresDecryption. A new spec therefore
    ''' writes no attribute, and input that leaves the attribute out reads back as False.
    ''' </summary>
    Private requiresDecryptionField As Boolean = false

    ''' <summary>
    ''' The element name picks the runtime type: CLRTranslationFunction gives
    ''' CLRCatalogImplementation and SQLTranslationFunction gives FNCatalogImplementation. Both
    ''' share Order 0, so only one of them fills the first slot. If the object is of any other type,
    ''' the serializer cannot name it and writing fails. If it is Nothing, neither element is
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRTranslationFunction", GetType(CLRCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SQLTranslationFunction", GetType(FNCatalogImplementation), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' The event fires on every assignment, even when the value is unchanged and when the
            ' serializer assigns values while reading. Listeners must be able to take repeated
            ' notifications.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property

    ''' <summary>
    ''' Written after the Item choice element, because its Order is 1.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Parameters() As TranslationFunctionParameterInfo
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property

    ''' <summary>
    ''' There is no initializer and no DefaultValue. The attribute is written whenever the value is
    ''' not Nothing, and it reads back as Nothing when the attribute is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property

    ''' <summary>
    ''' For example, True is written as RequiresDecryption="true", and False writes nothing because
    ''' it equals the declared default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RequiresDecryption() As Boolean
        Get
            Return Me.requiresDecryptionField
        End Get
        Set
            Me.requiresDecryptionField = value
            Me.RaisePropertyChanged("RequiresDecryption")
        End Set
    End Property
End Class

''' <summary>
''' Does not derive from CatalogBase, so it declares its own PropertyChanged event and
''' RaisePropertyChanged. Its only content is a single FormMetaData element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_translationfunction")>  _
Public Class TranslationFunctionParameterInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private formMetaDataField As FormMetaData

    ''' <summary>
    ''' The namespace is part of the element's name. This element is read and written in
    ''' bb_dorvetec_commontypes, not the class's own namespace, and changing it stops the element
    ''' from matching.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            ' Goes through this class's own RaisePropertyChanged below, not the one in
            ' CatalogBase.
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property

    ''' <summary>
    ''' RaisePropertyChanged is the only code here that raises this event, and every setter in the
    ''' class routes through it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setters work before any listener
        ' subscribes. The name passed in is the literal string from the setter, so renaming a
        ' property without changing that string sends listeners the old name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_adddataformtemplate")>  _
Partial Public Class AddDataFormTemplateSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Backs ResourceFile, which is written first (Order 0), ahead of the Item choice.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier

    Private itemField As Object

    Private contextField As ContextInformation

    Private formMetaDataField As FormMetaData

    ''' <summary>
    ''' Backs DuplicateRecordCheck. It sits in the middle of the element sequence, at Order 4.
    ''' </summary>
    Private duplicateRecordCheckField As AddFormDuplicateRecordCheckType

    Private alterExistingPagesField As AlterExistingPagesDescriptor

    Private dataFormExtensionField As DataFormExtension

    ''' <summary>
    ''' Has the same ComponentIdentifier type as resourceFileField. In the XML, only the element
    ''' name, its position and its namespace tell the two apart.
    ''' </summary>
    Private dataFormPostActionField As ComponentIdentifier

    ''' <summary>
    ''' The property name RecordSecurityIDField already ends in "Field", which is why this backing
    ''' field ends in "FieldField".
    ''' </summary>
    Private recordSecurityIDFieldField As String

    Private recordSecurityRecordTypeField As String

    Private recordTypeField As String

    ''' <summary>
    ''' This is a value type with no initializer, so an instance that never sets it still has a
    ''' value, and the attribute is still written.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid

    Private securityUIFolderField As String

    ''' <summary>
    ''' The initializer True matches DefaultValue(true). A new spec omits the attribute, and input
    ''' without it reads back as True. Only False is ever written, as
    ''' SecurityUIDisplayFeature="false".
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true

    ''' <summary>
    ''' The "" initializer matches DefaultValue(""). Nothing is not written either, so a HelpKey set
    ''' to Nothing serializes with no attribute and reads back as "" rather than Nothing.
    ''' </summary>
    Private helpKeyField As String = ""

    Private bPSecurityContextIDIsParameterSetIDField As Boolean = false

    ''' <summary>
    ''' FormHeader and FormHeaderResourceKey both start as "" and are written independently of each
    ''' other. Nothing in this class requires one to be set when the other is.
    ''' </summary>
    Private formHeaderField As String = ""

    Private formHeaderResourceKeyField As String = ""

    ''' <summary>
    ''' Defaults to False to match its DefaultValue, so only True appears in the XML.
    ''' </summary>
    Private noSecurityRequiredField As Boolean = false

    Private nameUIOverrideField As String = ""

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property

    ''' <summary>
    ''' Here the SPDataForm element maps to SPAddDataForm, which carries separate load and save
    ''' implementations. ViewDataFormTemplateSpec maps the same element name to
    ''' SPCatalogImplementation, so the shape of an SPDataForm element depends on which spec
    ''' contains it. CLRDataForm maps to CLRCatalogImplementation in both specs.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPAddDataForm), Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property

    ''' <summary>
    ''' Written third. It has no namespace of its own, so it is read in
    ''' bb_dorvetec_adddataformtemplate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Context() As ContextInformation
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            Me.RaisePropertyChanged("Context")
        End Set
    End Property

    ''' <summary>
    ''' FormMetaData, DataFormExtension and DataFormPostAction are qualified in
    ''' bb_dorvetec_commontypes, and AlterExistingPages in bb_dorvetec_pagedefinition. Each namespace
    ''' must match the incoming XML exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=3)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property

    ''' <summary>
    ''' The element stays in this class's namespace, unlike its neighbours FormMetaData and
    ''' AlterExistingPages.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property DuplicateRecordCheck() As AddFormDuplicateRecordCheckType
        Get
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property

    ''' <summary>
    ''' Written at Order 5, after DuplicateRecordCheck and before DataFormExtension.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=5)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=6)>  _
    Public Property DataFormExtension() As DataFormExtension
        Get
            Return Me.dataFormExtensionField
        End Get
        Set
            Me.dataFormExtensionField = value
            Me.RaisePropertyChanged("DataFormExtension")
        End Set
    End Property

    ''' <summary>
    ''' The last element, at Order 7. Every property after it maps to an XML attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=7)>  _
    Public Property DataFormPostAction() As ComponentIdentifier
        Get
            Return Me.dataFormPostActionField
        End Get
        Set
            Me.dataFormPostActionField = value
            Me.RaisePropertyChanged("DataFormPostAction")
        End Set
    End Property

    ''' <summary>
    ''' Has no DefaultValue or initializer. A non-Nothing value is always written, and an absent
    ''' attribute leaves the property as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordSecurityIDField() As String
        Get
            Return Me.recordSecurityIDFieldField
        End Get
        Set
            Me.recordSecurityIDFieldField = value
            Me.RaisePropertyChanged("RecordSecurityIDField")
        End Set
    End Property

    ''' <summary>
    ''' Follows the same rules as RecordSecurityIDField: it is written only when not Nothing, and it
    ''' is Nothing when absent from the input.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordSecurityRecordType() As String
        Get
            Return Me.recordSecurityRecordTypeField
        End Get
        Set
            Me.recordSecurityRecordTypeField = value
            Me.RaisePropertyChanged("RecordSecurityRecordType")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property

    ''' <summary>
    ''' Because Guid is a value type, this attribute is never left out on writing, whether or not it
    ''' was ever assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property

    ''' <summary>
    ''' This is the only attribute qualified with a namespace, bb_dorvetec_commontypes. The others
    ''' are unqualified. Input must carry the same qualified name or the value is not read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property

    ''' <summary>
    ''' Setting True writes nothing, and setting False writes SecurityUIDisplayFeature="false". Both
    ''' values round-trip, because the initializer supplies True when the attribute is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SecurityUIDisplayFeature() As Boolean
        Get
            Return Me.securityUIDisplayFeatureField
        End Get
        Set
            Me.securityUIDisplayFeatureField = value
            Me.RaisePropertyChanged("SecurityUIDisplayFeature")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property

    ''' <summary>
    ''' The attribute name has ContextID in it. ViewDataFormTemplateSpec uses
    ''' BPSecurityRecordIDIsParameterSetID instead, so the two specs do not share this flag's XML
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BPSecurityContextIDIsParameterSetID() As Boolean
        Get
            Return Me.bPSecurityContextIDIsParameterSetIDField
        End Get
        Set
            Me.bPSecurityContextIDIsParameterSetIDField = value
            Me.RaisePropertyChanged("BPSecurityContextIDIsParameterSetID")
        End Set
    End Property

    ''' <summary>
    ''' "" and Nothing both produce no attribute, and either one reads back as "".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeader() As String
        Get
            Return Me.formHeaderField
        End Get
        Set
            Me.formHeaderField = value
            Me.RaisePropertyChanged("FormHeader")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeaderResourceKey() As String
        Get
            Return Me.formHeaderResourceKeyField
        End Get
        Set
            Me.formHeaderResourceKeyField = value
            Me.RaisePropertyChanged("FormHeaderResourceKey")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property NoSecurityRequired() As Boolean
        Get
            Return Me.noSecurityRequiredField
        End Get
        Set
            Me.noSecurityRequiredField = value
            Me.RaisePropertyChanged("NoSecurityRequired")
        End Set
    End Property

    ''' <summary>
    ''' Same handling as HelpKey: an empty or Nothing value writes no attribute and reads back as
    ''' "".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class

''' <summary>
''' Holds the SPDataForm choice for AddDataFormTemplateSpec.Item: a load implementation followed by
''' a save implementation. It raises its own PropertyChanged, because it does not derive from
''' CatalogBase.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_adddataformtemplate")>  _
Public Class SPAddDataForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private loadImplementationField As SPCatalogImplementation

    ''' <summary>
    ''' Has a different type from loadImplementationField, so the two slots cannot be swapped in the
    ''' XML.
    ''' </summary>
    Private saveImplementationField As SPUpdateDataForm

    ''' <summary>
    ''' LoadImplementation is written before SaveImplementation, at Order 0 and 1 respectively.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LoadImplementation() As SPCatalogImplementation
        Get
            Return Me.loadImplementationField
        End Get
        Set
            Me.loadImplementationField = value
            Me.RaisePropertyChanged("LoadImplementation")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SaveImplementation() As SPUpdateDataForm
        Get
            Return Me.saveImplementationField
        End Get
        Set
            Me.saveImplementationField = value
            Me.RaisePropertyChanged("SaveImplementation")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same raiser pattern as in the other classes that do not derive from CatalogBase: it does
    ''' nothing while no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_taskwizard")>  _
Partial Public Class TaskWizardSpec
    Inherits CatalogBase

    ''' <summary>
    ''' The only child element of the task wizard spec. Its other two members are attributes.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier

    ''' <summary>
    ''' The "" initializer matches DefaultValue(""), so an unset key writes no attribute, and a
    ''' missing attribute reads back as "".
    ''' </summary>
    Private nameResourceKeyField As String = ""

    Private descriptionResourceKeyField As String = ""

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property

    ''' <summary>
    ''' Both resource keys follow the same omit-on-empty rule, and they are independent of
    ''' ResourceFile.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameResourceKey() As String
        Get
            Return Me.nameResourceKeyField
        End Get
        Set
            Me.nameResourceKeyField = value
            Me.RaisePropertyChanged("NameResourceKey")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DescriptionResourceKey() As String
        Get
            Return Me.descriptionResourceKeyField
        End Get
        Set
            Me.descriptionResourceKeyField = value
            Me.RaisePropertyChanged("DescriptionResourceKey")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_viewdataformtemplate")>  _
Partial Public Class ViewDataFormTemplateSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Written first (Order 0). The Item choice comes after it, as in AddDataFormTemplateSpec.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier

    Private itemField As Object

    Private formMetaDataField As FormMetaData

    Private alterExistingPagesField As AlterExistingPagesDescriptor

    Private dataFormExtensionField As DataFormExtension

    ''' <summary>
    ''' Backs LastUpdatedSource, the final element, which stays in this class's namespace.
    ''' </summary>
    Private lastUpdatedSourceField As DataLastUpdatedSource

    Private dataFormInstanceIDField As System.Guid

    Private recordTypeField As String

    ''' <summary>
    ''' Starts as True to match DefaultValue(true). An absent HasID attribute therefore means True,
    ''' not False.
    ''' </summary>
    Private hasIDField As Boolean = true

    Private noSecurityRequiredField As Boolean = false

    Private securityUIFolderField As String

    Private securityUIDisplayFeatureField As Boolean = true

    Private helpKeyField As String = ""

    Private bPSecurityRecordIDIsParameterSetIDField As Boolean = false

    ''' <summary>
    ''' A second Guid attribute with no default. Like DataFormInstanceID, it is written on every
    ''' serialization.
    ''' </summary>
    Private ownerIDMapperIDField As System.Guid

    Private formHeaderField As String = ""

    Private formHeaderResourceKeyField As String = ""

    Private nameUIOverrideField As String = ""

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property

    ''' <summary>
    ''' SPDataForm maps to SPCatalogImplementation here, a single implementation with no separate
    ''' save part, and CLRDataForm maps to CLRCatalogImplementation. Both are at Order 1, right
    ''' after ResourceFile.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPCatalogImplementation), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation), Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=2)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=3)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=4)>  _
    Public Property DataFormExtension() As DataFormExtension
        Get
            Return Me.dataFormExtensionField
        End Get
        Set
            Me.dataFormExtensionField = value
            Me.RaisePropertyChanged("DataFormExtension")
        End Set
    End Property

    ''' <summary>
    ''' Order 5 makes this the last element, after DataFormExtension.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property LastUpdatedSource() As DataLastUpdatedSource
        Get
            Return Me.lastUpdatedSourceField
        End Get
        Set
            Me.lastUpdatedSourceField = value
            Me.RaisePropertyChanged("LastUpdatedSource")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property

    ''' <summary>
    ''' For example, an input with no HasID attribute gives True, and HasID="false" gives False. On
    ''' writing, only False is emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property HasID() As Boolean
        Get
            Return Me.hasIDField
        End Get
        Set
            Me.hasIDField = value
            Me.RaisePropertyChanged("HasID")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property NoSecurityRequired() As Boolean
        Get
            Return Me.noSecurityRequiredField
        End Get
        Set
            Me.noSecurityRequiredField = value
            Me.RaisePropertyChanged("NoSecurityRequired")
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer and no DefaultValue, so a non-Nothing value is always written under its
    ''' qualified name, and an absent attribute leaves Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SecurityUIDisplayFeature() As Boolean
        Get
            Return Me.securityUIDisplayFeatureField
        End Get
        Set
            Me.securityUIDisplayFeatureField = value
            Me.RaisePropertyChanged("SecurityUIDisplayFeature")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property

    ''' <summary>
    ''' False is the default and is omitted. True is written as
    ''' BPSecurityRecordIDIsParameterSetID="true".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BPSecurityRecordIDIsParameterSetID() As Boolean
        Get
            Return Me.bPSecurityRecordIDIsParameterSetIDField
        End Get
        Set
            Me.bPSecurityRecordIDIsParameterSetIDField = value
            Me.RaisePropertyChanged("BPSecurityRecordIDIsParameterSetID")
        End Set
    End Property

    ''' <summary>
    ''' Always written, because it is a Guid with no DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OwnerIDMapperID() As System.Guid
        Get
            Return Me.ownerIDMapperIDField
        End Get
        Set
            Me.ownerIDMapperIDField = value
            Me.RaisePropertyChanged("OwnerIDMapperID")
        End Set
    End Property

    ''' <summary>
    ''' Same rules as HelpKey: an empty string or Nothing writes no attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeader() As String
        Get
            Return Me.formHeaderField
        End Get
        Set
            Me.formHeaderField = value
            Me.RaisePropertyChanged("FormHeader")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeaderResourceKey() As String
        Get
            Return Me.formHeaderResourceKeyField
        End Get
        Set
            Me.formHeaderResourceKeyField = value
            Me.RaisePropertyChanged("FormHeaderResourceKey")
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlview")>  _
Partial Public Class SQLViewSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Backs the CreateViewSQL element, which is the first child. While it is Nothing, the element
    ''' is left out.
    ''' </summary>
    Private createViewSQLField As String

    Private indexesField() As IndexType

    Private triggersField() As Trigger

    Private dBViewNameField As String

    ''' <summary>
    ''' The initializer DEFGROUP matches the property's DefaultValue, so a new spec writes no
    ''' FileGroup attribute.
    ''' </summary>
    Private fileGroupField As TableSpecFileGroup = TableSpecFileGroup.DEFGROUP

    ''' <summary>
    ''' Children are written in this order: CreateViewSQL, then the Indexes wrapper, then the
    ''' Triggers wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateViewSQL() As String
        Get
            Return Me.createViewSQLField
        End Get
        Set
            Me.createViewSQLField = value
            Me.RaisePropertyChanged("CreateViewSQL")
        End Set
    End Property

    ''' <summary>
    ''' Written as an Indexes wrapper holding Index items in bb_dorvetec_table. With IsNullable
    ''' false, Nothing entries are skipped instead of being written as nil elements. A Nothing
    ''' array writes no wrapper at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Index", [Namespace]:="bb_dorvetec_table", IsNullable:=false)>  _
    Public Property Indexes() As IndexType()
        Get
            Return Me.indexesField
        End Get
        Set
            Me.indexesField = value
            Me.RaisePropertyChanged("Indexes")
        End Set
    End Property

    ''' <summary>
    ''' Items take their element name from the type, so each one is written as Trigger in
    ''' bb_dorvetec_table.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="bb_dorvetec_table", IsNullable:=false)>  _
    Public Property Triggers() As Trigger()
        Get
            Return Me.triggersField
        End Get
        Set
            Me.triggersField = value
            Me.RaisePropertyChanged("Triggers")
        End Set
    End Property

    ''' <summary>
    ''' A plain attribute that is written only when not Nothing. It has no initializer, so a missing
    ''' attribute leaves it as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DBViewName() As String
        Get
            Return Me.dBViewNameField
        End Get
        Set
            Me.dBViewNameField = value
            Me.RaisePropertyChanged("DBViewName")
        End Set
    End Property

    ''' <summary>
    ''' FileGroup set to DEFGROUP is omitted. Any other member is written, and on reading a missing
    ''' attribute gives DEFGROUP through the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(TableSpecFileGroup.DEFGROUP)>  _
    Public Property FileGroup() As TableSpecFileGroup
        Get
            Return Me.fileGroupField
        End Get
        Set
            Me.fileGroupField = value
            Me.RaisePropertyChanged("FileGroup")
        End Set
    End Property
End Class

''' <summary>
''' One Index item inside SQLViewSpec.Indexes. It holds two wrapped arrays, key fields and included
''' fields, plus uniqueness and clustering flags. It declares its own change notification.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private indexFieldsField() As IndexFieldType

    Private includeFieldsField() As IndexIncludeFieldType

    ''' <summary>
    ''' Both flags start as False to match their DefaultValue, so a plain index writes neither
    ''' attribute.
    ''' </summary>
    Private isUniqueField As Boolean = false

    Private isClusteredField As Boolean = false

    ''' <summary>
    ''' Items are written as IndexField elements in this class's own namespace, bb_dorvetec_table.
    ''' Nothing entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("IndexField", IsNullable:=false)>  _
    Public Property IndexFields() As IndexFieldType()
        Get
            Return Me.indexFieldsField
        End Get
        Set
            Me.indexFieldsField = value
            Me.RaisePropertyChanged("IndexFields")
        End Set
    End Property

    ''' <summary>
    ''' Written after IndexFields. Each item is an IncludeField element in bb_dorvetec_table, and
    ''' Nothing entries are skipped. An empty array writes an empty IncludeFields wrapper, while
    ''' Nothing writes no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("IncludeField", IsNullable:=false)>  _
    Public Property IncludeFields() As IndexIncludeFieldType()
        Get
            Return Me.includeFieldsField
        End Get
        Set
            Me.includeFieldsField = value
            Me.RaisePropertyChanged("IncludeFields")
        End Set
    End Property

    ''' <summary>
    ''' For example, IsUnique True writes IsUnique="true", and False writes no attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsUnique() As Boolean
        Get
            Return Me.isUniqueField
        End Get
        Set
            Me.isUniqueField = value
            Me.RaisePropertyChanged("IsUnique")
        End Set
    End Property

    ''' <summary>
    ''' IsClustered is independent of IsUnique. This class does not constrain the combination of the
    ''' two flags.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsClustered() As Boolean
        Get
            Return Me.isClusteredField
        End Get
        Set
            Me.isClusteredField = value
            Me.RaisePropertyChanged("IsClustered")
        End Set
    End Property

    ''' <summary>
    ''' Raised only through RaisePropertyChanged, which every setter in this class calls.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One IndexField item inside IndexType.IndexFields. It has only attributes, Name and Direction,
''' and no child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexFieldType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Has no initializer. If the Name attribute is missing, it stays Nothing, and a Nothing name
    ''' is not written.
    ''' </summary>
    Private nameField As String

    ''' <summary>
    ''' Starts as ASC to match DefaultValue(DirectionEnumType.ASC) on Direction.
    ''' </summary>
    Private directionField As DirectionEnumType = DirectionEnumType.ASC

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    ''' <summary>
    ''' ASC is the default and is omitted when writing. Any other member is written, and a field
    ''' with no Direction attribute reads back as ASC.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(DirectionEnumType.ASC)>  _
    Public Property Direction() As DirectionEnumType
        Get
            Return Me.directionField
        End Get
        Set
            Me.directionField = value
            Me.RaisePropertyChanged("Direction")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender is Me and the argument carries the property name exactly as the setter passed
        ' it.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
