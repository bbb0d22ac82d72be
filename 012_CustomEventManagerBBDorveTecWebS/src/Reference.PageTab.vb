' Defines data classes that System.Xml.Serialization maps to XML elements and attributes in
' several bb_dorvetec namespaces: page tabs, page action groups, page expression forms, record
' operation parameters and catalog specs. Every property follows the same path: the setter stores
' the value in its private backing field and then raises PropertyChanged with the property's name.
' Bound views therefore refresh after any assignment, even one that repeats the old value.
' CatalogBase holds the members shared by the catalog specs, and its XmlInclude list tells the
' serializer which subclasses may appear where a CatalogBase is expected. Constructor defaults
' work with DefaultValue attributes to keep unchanged values out of the written XML.
Option Strict On
Option Explicit On



''' <summary>
''' Maps one page tab in bb_dorvetec_pagedefinition. Its child Section elements are written first,
''' followed by attributes for caption, ID, visibility, image key, caption resource key and layout
''' URL.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageTab
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until it is assigned or read. A Nothing array writes no Sections element at
    ''' all, while an empty array writes an empty Sections wrapper, so the two cases stay distinct
    ''' in the XML.
    ''' </summary>
    Private sectionsField() As SectionType
    
    Private captionField As String
    
    ''' <summary>
    ''' Guid is a value type and has no Specified partner in this class, so the ID attribute is
    ''' written for every tab, even one whose ID was never set.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Visible is held as text, not Boolean, so the serializer compares it to its default by exact
    ''' string. A value of "true" or "False" differs from "True" and is written out.
    ''' </summary>
    Private visibleField As String
    
    Private imageKeyField As String
    
    Private captionResourceKeyField As String
    
    Private layoutUrlField As String
    
    Public Sub New()
        MyBase.New()
        ' These starting values equal the DefaultValue attributes on Visible, ImageKey and
        ' CaptionResourceKey. A fresh tab therefore writes none of those three attributes, and a
        ' read that finds them absent leaves these values in place.
        Me.visibleField = "True"
        Me.imageKeyField = ""
        Me.captionResourceKeyField = ""
    End Sub
    
    ''' <summary>
    ''' Written as a Sections wrapper holding one Section element per entry. With IsNullable false,
    ''' a Nothing entry is left out rather than written with xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Section", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Sections() As SectionType()
        Get
            ' Returns the stored array itself, so a caller who changes its entries changes this
            ' tab without raising PropertyChanged.
            Return Me.sectionsField
        End Get
        Set
            Me.sectionsField = value
            ' Raised only after the field is updated, so a handler that reads Sections sees the
            ' new array. It fires even when the same array is assigned again.
            Me.RaisePropertyChanged("Sections")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' A value equal to "True" is left out of the XML because of DefaultValue. On reading, a
    ''' missing attribute keeps the constructor's "True".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Visible() As String
        Get
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    ''' <summary>
    ''' The constructor's empty string equals this default, so an unset image key writes no
    ''' attribute. A Nothing value is also omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Carries no default and no constructor value. A Nothing URL writes no attribute, while an
    ''' empty string writes an empty attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LayoutUrl() As String
        Get
            Return Me.layoutUrlField
        End Get
        Set
            Me.layoutUrlField = value
            Me.RaisePropertyChanged("LayoutUrl")
        End Set
    End Property
    
    ''' <summary>
    ''' Fired by RaisePropertyChanged. With no subscribers, RaiseEvent does nothing, so setters on
    ''' unbound objects only store the value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Maps a page action group: one AddAction element plus attributes for ID, caption, image key,
''' caption resource key and visibility, all in bb_dorvetec_pagedefinition.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterOrAddPageActionGroupDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private addActionField As AddActionDescriptor
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Companion flag for idField, found by the serializer through the IDSpecified naming pattern
    ''' that pairs it with the ID property.
    ''' </summary>
    Private idFieldSpecified As Boolean
    
    Private captionField As String
    
    Private imageKeyField As String
    
    Private captionResourceKeyField As String
    
    Private visibleField As String
    
    Public Sub New()
        MyBase.New()
        ' Only Visible gets a starting value here. The other strings stay Nothing and are omitted
        ' when written, unlike PageTab, which starts ImageKey and CaptionResourceKey as empty
        ' strings.
        Me.visibleField = "True"
    End Sub
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AddAction() As AddActionDescriptor
        Get
            Return Me.addActionField
        End Get
        Set
            Me.addActionField = value
            Me.RaisePropertyChanged("AddAction")
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer writes this attribute only while IDSpecified is True. When reading, it sets
    ''' IDSpecified to True if the attribute is present, so a group without an ID can be told apart
    ''' from one that has an ID.
    ''' </summary>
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
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. Assigning ID does not set this flag, so a
    ''' caller must set both for the ID to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IDSpecified() As Boolean
        Get
            Return Me.idFieldSpecified
        End Get
        Set
            Me.idFieldSpecified = value
            Me.RaisePropertyChanged("IDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
            Me.RaisePropertyChanged("Caption")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue here, unlike PageTab. An empty string is written as an empty attribute, and
    ''' only Nothing is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CaptionResourceKey() As String
        Get
            Return Me.captionResourceKeyField
        End Get
        Set
            Me.captionResourceKeyField = value
            Me.RaisePropertyChanged("CaptionResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' As in PageTab, "True" is the default, and the constructor's value makes a new group omit the
    ''' attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Visible() As String
        Get
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one data form instance ID as an attribute in bb_dorvetec_pagedefinition. With no Specified
''' flag, the attribute is written on every instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class PageExpressionForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private dataFormInstanceIDField As System.Guid
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The class lives in the record operation namespace, but each FormField item is written in
''' bb_dorvetec_commontypes. Moving the item namespace changes the element names on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Public Class RecordOperationParameters
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing writes no FormFields wrapper. Each non-Nothing entry becomes one item element inside
    ''' it.
    ''' </summary>
    Private formFieldsField() As FormField
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public Property FormFields() As FormField()
        Get
            Return Me.formFieldsField
        End Get
        Set
            Me.formFieldsField = value
            ' Only replacing the whole array raises this notification; editing entries in place
            ' does not.
            Me.RaisePropertyChanged("FormFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Abstract base for catalog specs in bb_dorvetec_commontypes. The XmlInclude list names each
''' subclass the serializer must know when a value is typed as CatalogBase. Such a value is written
''' with an xsi:type naming the subclass. A subclass left off the list makes the serializer throw
''' when it meets that type through a CatalogBase reference.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConfigurationDataSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchTypeExtensionSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(IDMapperSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FunctionalAreaSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemPrivilegeSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartFieldSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PageDefinitionSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleDataListSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQuerySpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpecExtension)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UIWidgetSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MergeTaskSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FlashDashSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordOperationSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchTypeSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewSpecExtension)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataListSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SQLViewSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ViewDataFormTemplateSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskWizardSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddDataFormTemplateSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TranslationFunctionSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SQLFunctionSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkflowSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomUIModelMetadata)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalChangeSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormAddInSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebPageModelSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FeatureGroupSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PackageSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SQLStoredProcedureSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EditDataFormTemplateSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebDashboardPageSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RelationshipMapSpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MapEntitySpec)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkflowInboxSpec))>  _
Public MustInherit Class CatalogBase
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing writes no DependencyList element, and an empty array writes an empty wrapper.
    ''' </summary>
    Private dependencyListField() As SpecDependency
    
    Private impliedSecurityListField() As ImpliedSecurity
    
    Private metaTagsField As MetaTags
    
    Private installedProductListField As InstalledProductsType
    
    Private idField As System.Guid
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private authorField As String
    
    ''' <summary>
    ''' Orders 0 to 3 fix the output sequence: DependencyList, ImpliedSecurityList, MetaTags,
    ''' InstalledProductList. Once Order is used, the serializer requires it on every element member
    ''' of the type, so a new element here needs its own number.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Dependency", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property DependencyList() As SpecDependency()
        Get
            Return Me.dependencyListField
        End Get
        Set
            Me.dependencyListField = value
            Me.RaisePropertyChanged("DependencyList")
        End Set
    End Property
    
    ''' <summary>
    ''' No item name is given, unlike DependencyList, so each entry's element name comes from the
    ''' ImpliedSecurity type mapping. Nothing entries are left out.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property ImpliedSecurityList() As ImpliedSecurity()
        Get
            Return Me.impliedSecurityListField
        End Get
        Set
            Me.impliedSecurityListField = value
            Me.RaisePropertyChanged("ImpliedSecurityList")
        End Set
    End Property
    
    ''' <summary>
    ''' A single element whose content is kept open by MetaTags, so tags this code does not model
    ''' still round-trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property MetaTags() As MetaTags
        Get
            Return Me.metaTagsField
        End Get
        Set
            Me.metaTagsField = value
            Me.RaisePropertyChanged("MetaTags")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    ''' <summary>
    ''' Written on every catalog item, because this Guid has no Specified companion.
    ''' </summary>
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
    
    ''' <summary>
    ''' No check is made on the name. A Nothing value omits the attribute, and an empty string
    ''' writes an empty one.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Author() As String
        Get
            Return Me.authorField
        End Get
        Set
            Me.authorField = value
            Me.RaisePropertyChanged("Author")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that subclasses such as SystemPrivilegeSpec, IDMapperSpec and
    ''' BatchTypeExtensionSpec can announce their own properties. In Visual Basic, only the
    ''' declaring class can use RaiseEvent on an event, so derived setters must go through this
    ''' method.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Entry type of CatalogBase.DependencyList. It names a catalog item by assembly and item name,
''' both as free-text attributes with no check made here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class SpecDependency
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogAssemblyField As String
    
    Private catalogItemField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CatalogAssembly() As String
        Get
            Return Me.catalogAssemblyField
        End Get
        Set
            Me.catalogAssemblyField = value
            Me.RaisePropertyChanged("CatalogAssembly")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CatalogItem() As String
        Get
            Return Me.catalogItemField
        End Get
        Set
            Me.catalogItemField = value
            Me.RaisePropertyChanged("CatalogItem")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ImpliedSecurity
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the value of the Type attribute, where the serializer writes the enum member's name as
    ''' the attribute text. On reading, text that matches no member makes the serializer throw.
    ''' </summary>
    Private typeField As ImpliedSecurityFeatureType
    
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Type() As ImpliedSecurityFeatureType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Captures arbitrary XML: unknown child elements land in Any and unknown attributes in AnyAttr.
''' Both are written back on serialization, so content that this class does not model survives a
''' read and write cycle.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class MetaTags
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private anyField() As System.Xml.XmlElement
    
    Private anyAttrField() As System.Xml.XmlAttribute
    
    ''' <summary>
    ''' With no name or namespace filter, this member accepts every child element. Order 0 follows
    ''' the rule that ordered elements in a type are all numbered.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute(Order:=0)>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
            Me.RaisePropertyChanged("Any")
        End Set
    End Property
    
    ''' <summary>
    ''' Collects every attribute on the element that no other member claims. Nothing means none were
    ''' present.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
            Me.RaisePropertyChanged("AnyAttr")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Catalog spec in bb_dorvetec_systemprivilege. It adds one folder attribute to the inherited
''' CatalogBase members and raises its change notice through the inherited RaisePropertyChanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_systemprivilege")>  _
Public Class SystemPrivilegeSpec
    Inherits CatalogBase
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' The attribute is namespace-qualified in bb_dorvetec_commontypes, so it is written with a
    ''' prefix. An unqualified SecurityUIFolder attribute in the XML would not bind here.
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
End Class

''' <summary>
''' Adds no members. It gives a catalog item its own type and the bb_dorvetec_workflow_inbox
''' namespace while carrying only CatalogBase content, and CatalogBase's XmlInclude list lets it
''' travel as that base type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_workflow_inbox")>  _
Public Class WorkflowInboxSpec
    Inherits CatalogBase
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_idmapper")>  _
Public Class IDMapperSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Typed Object so that the element name can decide which implementation class it holds.
    ''' </summary>
    Private itemField As Object
    
    Private sourceRecordTypeField As String
    
    Private targetRecordTypeField As String
    
    ''' <summary>
    ''' The runtime type picks the element name: a CLRCatalogImplementation is written as
    ''' CLRIDMapper and an SPCatalogImplementation as SPIDMapper. Reading maps each name back to its
    ''' type. An object of any other type makes serialization throw, and Nothing writes neither
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRIDMapper", GetType(CLRCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SPIDMapper", GetType(SPCatalogImplementation), Order:=0)>  _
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
    ''' Kept as free text. Nothing here ties these record type names to the implementation held in
    ''' Item.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SourceRecordType() As String
        Get
            Return Me.sourceRecordTypeField
        End Get
        Set
            Me.sourceRecordTypeField = value
            Me.RaisePropertyChanged("SourceRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TargetRecordType() As String
        Get
            Return Me.targetRecordTypeField
        End Get
        Set
            Me.targetRecordTypeField = value
            Me.RaisePropertyChanged("TargetRecordType")
        End Set
    End Property
End Class

''' <summary>
''' Catalog spec in bb_dorvetec_batchtypeextension that extends the batch type named by
''' BatchTypeCatalogID. It writes seven ordered elements: resource file, add, edit and commit row
''' hooks, desktop and web event handlers, and form metadata.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtypeextension")>  _
Public Class BatchTypeExtensionSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' ResourceFile, EventHandler and WebEventHandler share the ComponentIdentifier type and are
    ''' told apart only by element name, so renaming one of these properties renames its element.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private addRowField As AddRowExtension
    
    Private editRowField As EditRowExtension
    
    Private commitRowField As CommitRowExtension
    
    Private eventHandlerField As ComponentIdentifier
    
    Private webEventHandlerField As ComponentIdentifier
    
    Private formMetaDataField As FormMetaData
    
    Private batchTypeCatalogIDField As System.Guid
    
    Private baseTableNameField As String
    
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
    ''' The three row hooks take positions 1 to 3, so they are written as AddRow, EditRow and
    ''' CommitRow in that order, between ResourceFile and EventHandler.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AddRow() As AddRowExtension
        Get
            Return Me.addRowField
        End Get
        Set
            Me.addRowField = value
            Me.RaisePropertyChanged("AddRow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EditRow() As EditRowExtension
        Get
            Return Me.editRowField
        End Get
        Set
            Me.editRowField = value
            Me.RaisePropertyChanged("EditRow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CommitRow() As CommitRowExtension
        Get
            Return Me.commitRowField
        End Get
        Set
            Me.commitRowField = value
            Me.RaisePropertyChanged("CommitRow")
        End Set
    End Property
    
    ''' <summary>
    ''' The desktop and web handlers take positions 4 and 5. Each is Nothing until set, and a
    ''' Nothing handler writes no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property EventHandler() As ComponentIdentifier
        Get
            Return Me.eventHandlerField
        End Get
        Set
            Me.eventHandlerField = value
            Me.RaisePropertyChanged("EventHandler")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property WebEventHandler() As ComponentIdentifier
        Get
            Return Me.webEventHandlerField
        End Get
        Set
            Me.webEventHandlerField = value
            Me.RaisePropertyChanged("WebEventHandler")
        End Set
    End Property
    
    ''' <summary>
    ''' FormMetaData is written in bb_dorvetec_commontypes while its siblings use the batch type
    ''' extension namespace. The namespace is part of the element's identity when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=6)>  _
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
    ''' Written on every instance, because this Guid has no Specified flag, even when no batch type
    ''' was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BatchTypeCatalogID() As System.Guid
        Get
            Return Me.batchTypeCatalogIDField
        End Get
        Set
            Me.batchTypeCatalogIDField = value
            Me.RaisePropertyChanged("BatchTypeCatalogID")
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing value omits the attribute. No check ties the name to any table.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BaseTableName() As String
        Get
            Return Me.baseTableNameField
        End Get
        Set
            Me.baseTableNameField = value
            Me.RaisePropertyChanged("BaseTableName")
        End Set
    End Property
End Class
