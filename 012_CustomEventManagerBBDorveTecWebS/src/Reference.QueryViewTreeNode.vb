' Defines the XML data shapes for a query-view tree exchanged with a web service.
' QueryViewTreeNode is a recursive node that holds its own QueryViewField entries, each of which
' may carry a QueryViewFieldIDSetInfo, along with an array of child nodes. QueryViewGetTreeReply
' wraps one root node, while QueryViewGetRootListReply carries a flat array of QueryView
' summaries. XmlSerializer maps each public property to an element or attribute in the declared
' namespace, writing elements by their Order values and leaving out any member whose value equals
' its DefaultValueAttribute. Each setter stores the value and then raises PropertyChanged with the
' property's name, so listeners also see assignments made while an instance is deserialized.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewTreeNode
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Initialized fields in this class start at the same value as the DefaultValueAttribute on
    ''' their property, so a freshly constructed node serializes without those members, and a
    ''' document that lacks them reads back to the same values. idField has no initializer and no
    ''' default attribute, so ID is written every time a node is serialized.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' ParentObjectName, ObjectName, ParentColumn and LinkColumn are plain strings passed through
    ''' as received; nothing in this class checks that they refer to one another.
    ''' </summary>
    Private parentObjectNameField As String
    
    ''' <summary>
    ''' Without an initializer this starts as Nothing, and XmlSerializer leaves out a null string
    ''' element, so an unset ObjectName does not appear in the output.
    ''' </summary>
    Private objectNameField As String
    
    ''' <summary>
    ''' PathAlias and ViewPath have no default attribute, so any non-null value is written,
    ''' including an empty one.
    ''' </summary>
    Private pathAliasField As String
    
    Private viewPathField As String
    
    Private parentColumnField As String
    
    Private linkColumnField As String
    
    ''' <summary>
    ''' Matches DefaultValue(false) on IsRoot, so only a root node writes an IsRoot element (as
    ''' true); a non-root node writes nothing for it.
    ''' </summary>
    Private isRootField As Boolean = false
    
    ''' <summary>
    ''' The initializer equals the DefaultValueAttribute on Category, so an untouched node omits
    ''' Category on output.
    ''' </summary>
    Private categoryField As String = ""
    
    ''' <summary>
    ''' Starts at View to match its DefaultValueAttribute; ObjectType is written only when another
    ''' QueryObjectType member is assigned.
    ''' </summary>
    Private objectTypeField As QueryObjectType = QueryObjectType.View
    
    ''' <summary>
    ''' Starts at Left to match its DefaultValueAttribute, so a node joined with Left writes no
    ''' JoinType element, and any other join writes one.
    ''' </summary>
    Private joinTypeField As JoinType = JoinType.Left
    
    Private joinParametersField As String = ""
    
    ''' <summary>
    ''' Arrays start as Nothing. XmlSerializer leaves out a null array, but writes an empty wrapper
    ''' element for a zero-length array, so Nothing and an empty array produce different XML.
    ''' </summary>
    Private fieldsField() As QueryViewField
    
    ''' <summary>
    ''' Holds children of this same type, which makes the structure a tree; each child carries its
    ''' own Nodes, so the output nests one Nodes wrapper per level, depth-first.
    ''' </summary>
    Private nodesField() As QueryViewTreeNode
    
    Private identifyingFieldsField() As QueryViewIdentifyingField
    
    Private displayAliasField As String = ""
    
    ''' <summary>
    ''' Unlike displayAliasField, this has neither an initializer nor a default attribute, so
    ''' DisplayPath is written whenever it is non-null, even when empty.
    ''' </summary>
    Private displayPathField As String
    
    Private exportColumnHeaderPrefixField As String = ""
    
    ''' <summary>
    ''' Kept separately from nodesField; assigning Nodes does not change it, so a node can report,
    ''' for example, 4 children while Nodes is Nothing. Callers must set the two independently.
    ''' </summary>
    Private childNodeCountField As Integer = 0
    
    Private useInReportModelGeneratorField As Boolean = false
    
    ''' <summary>
    ''' Auto matches the DefaultValueAttribute on Cardinality, so only an explicit non-Auto
    ''' cardinality is written as an attribute.
    ''' </summary>
    Private cardinalityField As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto
    
    ''' <summary>
    ''' Serialized as an attribute with no default, so RecordTypeID appears on every serialized
    ''' node, whether or not it was set.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    Private recordTypeField As String = ""
    
    Private obsoleteField As Boolean = false
    
    Private hasExportParametersFormField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            ' Elements are emitted in Order 0 through 17; the members marked XmlAttribute take no
            ' Order and are written on the node's own start tag.
            Return Me.idField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads ID inside
            ' PropertyChanged sees the new value. The event fires even when the same value is
            ' assigned again.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParentObjectName() As String
        Get
            Return Me.parentObjectNameField
        End Get
        Set
            Me.parentObjectNameField = value
            Me.RaisePropertyChanged("ParentObjectName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property PathAlias() As String
        Get
            Return Me.pathAliasField
        End Get
        Set
            Me.pathAliasField = value
            Me.RaisePropertyChanged("PathAlias")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ViewPath() As String
        Get
            Return Me.viewPathField
        End Get
        Set
            Me.viewPathField = value
            Me.RaisePropertyChanged("ViewPath")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property ParentColumn() As String
        Get
            Return Me.parentColumnField
        End Get
        Set
            Me.parentColumnField = value
            Me.RaisePropertyChanged("ParentColumn")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property LinkColumn() As String
        Get
            Return Me.linkColumnField
        End Get
        Set
            Me.linkColumnField = value
            Me.RaisePropertyChanged("LinkColumn")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsRoot() As Boolean
        Get
            Return Me.isRootField
        End Get
        Set
            ' Setting IsRoot does not touch ParentObjectName or ParentColumn; the flag and the
            ' link values are kept independently.
            Me.isRootField = value
            Me.RaisePropertyChanged("IsRoot")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(QueryObjectType.View),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property ObjectType() As QueryObjectType
        Get
            Return Me.objectTypeField
        End Get
        Set
            Me.objectTypeField = value
            Me.RaisePropertyChanged("ObjectType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10),  _
     System.ComponentModel.DefaultValueAttribute(JoinType.Left)>  _
    Public Property JoinType() As JoinType
        Get
            Return Me.joinTypeField
        End Get
        Set
            Me.joinTypeField = value
            Me.RaisePropertyChanged("JoinType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property JoinParameters() As String
        Get
            Return Me.joinParametersField
        End Get
        Set
            Me.joinParametersField = value
            Me.RaisePropertyChanged("JoinParameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=12)>  _
    Public Property Fields() As QueryViewField()
        Get
            ' The getter returns the stored array itself, so replacing an element in place
            ' (Fields(0) = x) changes the node without raising PropertyChanged; only assigning a
            ' whole array raises it.
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=13)>  _
    Public Property Nodes() As QueryViewTreeNode()
        Get
            ' As with Fields, editing a child through Nodes(i) raises PropertyChanged on that
            ' child only, never on this parent.
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=14)>  _
    Public Property IdentifyingFields() As QueryViewIdentifyingField()
        Get
            Return Me.identifyingFieldsField
        End Get
        Set
            Me.identifyingFieldsField = value
            Me.RaisePropertyChanged("IdentifyingFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property DisplayAlias() As String
        Get
            Return Me.displayAliasField
        End Get
        Set
            Me.displayAliasField = value
            Me.RaisePropertyChanged("DisplayAlias")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=17),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ExportColumnHeaderPrefix() As String
        Get
            Return Me.exportColumnHeaderPrefixField
        End Get
        Set
            Me.exportColumnHeaderPrefixField = value
            Me.RaisePropertyChanged("ExportColumnHeaderPrefix")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChildNodeCount() As Integer
        Get
            ' Written as an attribute, for example ChildNodeCount="3"; a value of 0 equals the
            ' default and is left out.
            Return Me.childNodeCountField
        End Get
        Set
            ' No range check is made; a negative count is stored and serialized as given.
            Me.childNodeCountField = value
            Me.RaisePropertyChanged("ChildNodeCount")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UseInReportModelGenerator() As Boolean
        Get
            Return Me.useInReportModelGeneratorField
        End Get
        Set
            Me.useInReportModelGeneratorField = value
            Me.RaisePropertyChanged("UseInReportModelGenerator")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(QueryViewRelationshipCardinalityType.Auto),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cardinality() As QueryViewRelationshipCardinalityType
        Get
            Return Me.cardinalityField
        End Get
        Set
            Me.cardinalityField = value
            Me.RaisePropertyChanged("Cardinality")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            ' RecordTypeID and RecordType are stored independently; setting one does not update
            ' the other.
            Me.recordTypeIDField = value
            Me.RaisePropertyChanged("RecordTypeID")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Obsolete() As Boolean
        Get
            Return Me.obsoleteField
        End Get
        Set
            Me.obsoleteField = value
            Me.RaisePropertyChanged("Obsolete")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasExportParametersForm() As Boolean
        Get
            Return Me.hasExportParametersFormField
        End Get
        Set
            Me.hasExportParametersFormField = value
            Me.RaisePropertyChanged("HasExportParametersForm")
        End Set
    End Property
    
    ''' <summary>
    ''' Each class declares its own PropertyChanged event, so a subscriber attached to one node
    ''' hears nothing from its child nodes or field objects.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that a derived class can raise the event for its own members. Each setter
    ''' passes its property name as a literal, so a renamed property needs its literal changed too,
    ''' or bound listeners will miss the change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' VB's RaiseEvent does nothing when no handler is attached, so setters and deserialization
        ' work without any subscribers.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewField
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A field is written as a sequence of elements in Order 0 through 16, with no attributes.
    ''' Fields whose initializers match a DefaultValueAttribute are left out when they keep that
    ''' value.
    ''' </summary>
    Private objectNameField As String
    
    Private primaryKeyField As Boolean = false
    
    Private allowLookupField As Boolean = false
    
    ''' <summary>
    ''' MaxLength 0 equals the default and is omitted; a value of 50 is written as a MaxLength
    ''' element holding 50. No range is enforced here.
    ''' </summary>
    Private maxLengthField As Integer = 0
    
    ''' <summary>
    ''' A nested object that starts as Nothing and is then omitted; when set, it is written as a
    ''' child element carrying its own attributes and Description element.
    ''' </summary>
    Private iDSetInfoField As QueryViewFieldIDSetInfo
    
    Private isDefaultOutputField As Boolean = false
    
    ''' <summary>
    ''' Name and Caption have no defaults and are written whenever they are non-null.
    ''' </summary>
    Private nameField As String
    
    Private captionField As String
    
    Private categoryField As String
    
    ''' <summary>
    ''' Neither this field nor DataType has an initializer or a default attribute, so a DataType
    ''' element is written each time the field is serialized.
    ''' </summary>
    Private dataTypeField As FormFieldDataType
    
    ''' <summary>
    ''' Unlike the other Boolean members here, IsHidden has no DefaultValueAttribute, so it is
    ''' written as false or true on every serialization.
    ''' </summary>
    Private isHiddenField As Boolean
    
    ''' <summary>
    ''' LookupInfo, like Hierarchy below, is a nested object that is omitted while Nothing; this
    ''' class sets no relation between LookupInfo and AllowLookup.
    ''' </summary>
    Private lookupInfoField As QueryViewLookupInfo
    
    Private formatField As String
    
    ''' <summary>
    ''' The doubled name comes from the property name IsEncryptedField plus the usual Field suffix;
    ''' both this flag and AllowMonthDayOnFuzzyDate default to false and are omitted when false.
    ''' </summary>
    Private isEncryptedFieldField As Boolean = false
    
    Private allowMonthDayOnFuzzyDateField As Boolean = false
    
    ''' <summary>
    ''' Stored as a string, not a Guid, so the value is passed through without any format check.
    ''' </summary>
    Private currencyFieldIDField As String
    
    ''' <summary>
    ''' Nothing until assigned; when set, it serializes as the last element of the field.
    ''' </summary>
    Private hierarchyField As QueryViewHierarchy
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            ' Raised after the store, in the same pattern as every setter in this file; handlers
            ' see the value already in place.
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property PrimaryKey() As Boolean
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowLookup() As Boolean
        Get
            Return Me.allowLookupField
        End Get
        Set
            Me.allowLookupField = value
            Me.RaisePropertyChanged("AllowLookup")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxLength() As Integer
        Get
            Return Me.maxLengthField
        End Get
        Set
            Me.maxLengthField = value
            Me.RaisePropertyChanged("MaxLength")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property IDSetInfo() As QueryViewFieldIDSetInfo
        Get
            Return Me.iDSetInfoField
        End Get
        Set
            Me.iDSetInfoField = value
            Me.RaisePropertyChanged("IDSetInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsDefaultOutput() As Boolean
        Get
            Return Me.isDefaultOutputField
        End Get
        Set
            Me.isDefaultOutputField = value
            Me.RaisePropertyChanged("IsDefaultOutput")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property DataType() As FormFieldDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            ' Assigning DataType does not reset Format, MaxLength or LookupInfo; callers must keep
            ' these consistent themselves.
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property IsHidden() As Boolean
        Get
            Return Me.isHiddenField
        End Get
        Set
            Me.isHiddenField = value
            Me.RaisePropertyChanged("IsHidden")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property LookupInfo() As QueryViewLookupInfo
        Get
            Return Me.lookupInfoField
        End Get
        Set
            Me.lookupInfoField = value
            Me.RaisePropertyChanged("LookupInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property Format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
            Me.RaisePropertyChanged("Format")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsEncryptedField() As Boolean
        Get
            Return Me.isEncryptedFieldField
        End Get
        Set
            Me.isEncryptedFieldField = value
            Me.RaisePropertyChanged("IsEncryptedField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=14),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowMonthDayOnFuzzyDate() As Boolean
        Get
            Return Me.allowMonthDayOnFuzzyDateField
        End Get
        Set
            Me.allowMonthDayOnFuzzyDateField = value
            Me.RaisePropertyChanged("AllowMonthDayOnFuzzyDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property CurrencyFieldID() As String
        Get
            Return Me.currencyFieldIDField
        End Get
        Set
            Me.currencyFieldIDField = value
            Me.RaisePropertyChanged("CurrencyFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property Hierarchy() As QueryViewHierarchy
        Get
            Return Me.hierarchyField
        End Get
        Set
            Me.hierarchyField = value
            Me.RaisePropertyChanged("Hierarchy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewFieldIDSetInfo
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Description is the only element of this type; every other member is an attribute on the
    ''' IDSetInfo element, so reordering them does not change the element sequence.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' ID, AdHocQueryID and QueryViewID are Guid attributes without defaults, so all three appear
    ''' whenever the info object is serialized.
    ''' </summary>
    Private idField As System.Guid
    
    Private adHocQueryIDField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' The initializer matches DefaultValue("") on DbObjectName, so an untouched info object omits
    ''' this attribute.
    ''' </summary>
    Private dbObjectNameField As String = ""
    
    ''' <summary>
    ''' Has no initializer and no default attribute, so ObjectType is written as an attribute each
    ''' time.
    ''' </summary>
    Private objectTypeField As IDSetObjectType
    
    Private queryViewIDField As System.Guid
    
    ''' <summary>
    ''' A separate string from QueryViewField.Category; the two are not linked by any code here.
    ''' </summary>
    Private categoryField As String
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DbObjectName() As String
        Get
            Return Me.dbObjectNameField
        End Get
        Set
            Me.dbObjectNameField = value
            Me.RaisePropertyChanged("DbObjectName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ObjectType() As IDSetObjectType
        Get
            Return Me.objectTypeField
        End Get
        Set
            Me.objectTypeField = value
            Me.RaisePropertyChanged("ObjectType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewGetTreeReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The reply holds a single node, and the whole subtree beneath it serializes inside the Node
    ''' element.
    ''' </summary>
    Private nodeField As QueryViewTreeNode
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Node() As QueryViewTreeNode
        Get
            Return Me.nodeField
        End Get
        Set
            ' Replacing Node raises PropertyChanged on the reply; edits made inside the node raise
            ' only on the node itself.
            Me.nodeField = value
            Me.RaisePropertyChanged("Node")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewGetRootListReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A flat list; QueryView has no Nodes member, so each row is a summary without children, and
    ''' ChildNodeCount is the only hint of any subtree.
    ''' </summary>
    Private rowsField() As QueryView
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Rows() As QueryView()
        Get
            ' Returns the stored array, so element edits through Rows(i) raise nothing on the
            ' reply.
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryView
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A QueryView writes Description, OutputDefinition, ParameterInfo and the two export arrays as
    ''' elements in Order 0 through 4; every other member is an attribute. It repeats several names
    ''' from QueryViewTreeNode, but no code here converts between the two types.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' OutputDefinition and ParameterInfo start as Nothing and are left out until set.
    ''' </summary>
    Private outputDefinitionField As QueryViewOutput
    
    Private parameterInfoField As QueryViewParameterInfo
    
    ''' <summary>
    ''' Both export arrays follow the array rule: Nothing is omitted, while a zero-length array
    ''' writes an empty wrapper.
    ''' </summary>
    Private exportDefinitionPostSaveActionsField() As ExportDefinitionPostSaveActionType
    
    Private exportDefinitionAdditionalDefaultFieldsField() As ExportDefinitionAdditionalDefaultField
    
    ''' <summary>
    ''' Written as an attribute without a default, so ID appears on every serialized row.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Unlike QueryViewTreeNode, where ObjectName starts as Nothing, here it starts as "" to match
    ''' its default and is omitted until changed.
    ''' </summary>
    Private objectNameField As String = ""
    
    Private recordTypeIDField As System.Guid
    
    Private displayNameField As String = ""
    
    ''' <summary>
    ''' IsRoot is an attribute here, whereas QueryViewTreeNode writes it as an element; code that
    ''' reads both must look in different places.
    ''' </summary>
    Private isRootField As Boolean = false
    
    Private recordTypeField As String = ""
    
    Private objectTypeField As QueryObjectType = QueryObjectType.View
    
    ''' <summary>
    ''' The FieldField name comes from the property name PrimaryKeyField; a null string attribute is
    ''' omitted, so an unset key leaves no attribute.
    ''' </summary>
    Private primaryKeyFieldField As String
    
    ''' <summary>
    ''' Like the tree node's counter, this is only a stored number; a row such as ChildNodeCount="2"
    ''' carries no children of its own.
    ''' </summary>
    Private childNodeCountField As Integer = 0
    
    Private useInReportModelGeneratorField As Boolean = false
    
    ''' <summary>
    ''' Matches DefaultValue(false), so only rows with an export parameters form write this
    ''' attribute.
    ''' </summary>
    Private hasExportParametersFormField As Boolean = false
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property OutputDefinition() As QueryViewOutput
        Get
            Return Me.outputDefinitionField
        End Get
        Set
            Me.outputDefinitionField = value
            Me.RaisePropertyChanged("OutputDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ParameterInfo() As QueryViewParameterInfo
        Get
            Return Me.parameterInfoField
        End Get
        Set
            Me.parameterInfoField = value
            Me.RaisePropertyChanged("ParameterInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property ExportDefinitionPostSaveActions() As ExportDefinitionPostSaveActionType()
        Get
            Return Me.exportDefinitionPostSaveActionsField
        End Get
        Set
            Me.exportDefinitionPostSaveActionsField = value
            Me.RaisePropertyChanged("ExportDefinitionPostSaveActions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property ExportDefinitionAdditionalDefaultFields() As ExportDefinitionAdditionalDefaultField()
        Get
            Return Me.exportDefinitionAdditionalDefaultFieldsField
        End Get
        Set
            Me.exportDefinitionAdditionalDefaultFieldsField = value
            Me.RaisePropertyChanged("ExportDefinitionAdditionalDefaultFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            Me.recordTypeIDField = value
            Me.RaisePropertyChanged("RecordTypeID")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsRoot() As Boolean
        Get
            Return Me.isRootField
        End Get
        Set
            Me.isRootField = value
            Me.RaisePropertyChanged("IsRoot")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(QueryObjectType.View)>  _
    Public Property ObjectType() As QueryObjectType
        Get
            Return Me.objectTypeField
        End Get
        Set
            Me.objectTypeField = value
            Me.RaisePropertyChanged("ObjectType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyField() As String
        Get
            Return Me.primaryKeyFieldField
        End Get
        Set
            Me.primaryKeyFieldField = value
            Me.RaisePropertyChanged("PrimaryKeyField")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChildNodeCount() As Integer
        Get
            Return Me.childNodeCountField
        End Get
        Set
            ' No check ties this to any array, and no range check is made; the value is stored and
            ' raised as given.
            Me.childNodeCountField = value
            Me.RaisePropertyChanged("ChildNodeCount")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseInReportModelGenerator() As Boolean
        Get
            Return Me.useInReportModelGeneratorField
        End Get
        Set
            Me.useInReportModelGeneratorField = value
            Me.RaisePropertyChanged("UseInReportModelGenerator")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasExportParametersForm() As Boolean
        Get
            Return Me.hasExportParametersFormField
        End Get
        Set
            Me.hasExportParametersFormField = value
            Me.RaisePropertyChanged("HasExportParametersForm")
        End Set
    End Property
    
    ''' <summary>
    ''' This event is independent of the events on the other classes; subscribing to a reply does
    ''' not subscribe to its rows.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Creates a new PropertyChangedEventArgs on each call, even when no handler is attached.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
