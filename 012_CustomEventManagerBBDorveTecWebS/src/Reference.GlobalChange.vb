' Defines XML-serializable data classes for web service replies about global changes (listing
' them, loading their parameters, describing them) and for export definitions, whose output
' metadata forms a tree of nodes that hold fields. Every class follows one pattern: a private
' backing field per value, and a public property whose setter stores the value and then raises
' PropertyChanged with the property's name. Serialization attributes on each property decide
' whether a value is written as a child element, an XML attribute or a wrapped array, and in what
' order. The classes are combined by composition: the replies carry CodeTablePerm arrays, the list
' reply holds GlobalChangeDescription items, nodes nest further nodes and fields, and query view
' fields hold an AdHocQueryIDSetFieldInfo. No setter validates or compares its input, so any
' value, including Nothing, is stored and announced.
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Reply for loading global change parameters; its five members are written as ordered child
''' elements. All classes here share the same XmlType namespace, so the serializer qualifies their
''' elements with it and a reader must use the same namespace to match them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeParametersLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each backing field is read and written only through its property, so every change made
    ''' through the public API raises PropertyChanged.
    ''' </summary>
    Private formMetadataField As FormMetaData
    
    Private dataformItemField As DataFormItem
    
    Private displayNameField As String
    
    ''' <summary>
    ''' Holds Guid.Empty until assigned; because Guid is a value type, the element is still written
    ''' when it was never set.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    Private codeTablePermissionsField() As CodeTablePerm
    
    ''' <summary>
    ''' The Order values 0 to 4 fix the element sequence on output and on input; XmlSerializer
    ''' rejects a class where some elements carry Order and others do not, so a new element property
    ''' here needs an Order as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormMetadata() As FormMetaData
        Get
            Return Me.formMetadataField
        End Get
        Set
            Me.formMetadataField = value
            ' The event is raised on every assignment, even when the new value equals the old one,
            ' and also when the serializer fills the object during reading.
            Me.RaisePropertyChanged("FormMetadata")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataformItem() As DataFormItem
        Get
            Return Me.dataformItemField
        End Get
        Set
            Me.dataformItemField = value
            Me.RaisePropertyChanged("DataformItem")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray writes a CodeTablePermissions wrapper element whose items take the default element
    ''' name of their type, CodeTablePerm.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property CodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.codeTablePermissionsField
        End Get
        Set
            Me.codeTablePermissionsField = value
            Me.RaisePropertyChanged("CodeTablePermissions")
        End Set
    End Property
    
    ''' <summary>
    ''' A consumer such as a data-binding layer subscribes here; with no subscribers, RaiseEvent
    ''' does nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so derived classes can announce their own properties; the name passed in must
    ''' match the property name exactly, or listeners keyed on that name will miss the change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Per-code-table permission flags; every value is an XML attribute, so one permission is a single
''' empty element carrying its name, ID and three flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTablePerm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    Private codeTableNameField As String
    
    ''' <summary>
    ''' The three Allow flags start False, so an attribute missing from incoming XML leaves that
    ''' permission denied.
    ''' </summary>
    Private allowAddField As Boolean
    
    Private allowUpdateField As Boolean
    
    Private allowDeleteField As Boolean
    
    ''' <summary>
    ''' With no DefaultValue on these attributes, the serializer always writes them, including False
    ''' flags and an empty Guid.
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowAdd() As Boolean
        Get
            Return Me.allowAddField
        End Get
        Set
            Me.allowAddField = value
            Me.RaisePropertyChanged("AllowAdd")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowUpdate() As Boolean
        Get
            Return Me.allowUpdateField
        End Get
        Set
            Me.allowUpdateField = value
            Me.RaisePropertyChanged("AllowUpdate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowDelete() As Boolean
        Get
            Return Me.allowDeleteField
        End Get
        Set
            Me.allowDeleteField = value
            Me.RaisePropertyChanged("AllowDelete")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one global change by ID, name and folder, all as XML attributes; GlobalChangeListReply
''' carries an array of these.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeDescription
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    Private nameField As String
    
    Private globalChangeFolderField As String
    
    ''' <summary>
    ''' A string attribute left as Nothing is not written, so a description with only an ID set
    ''' yields an element with just that attribute.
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
    Public Property GlobalChangeFolder() As String
        Get
            Return Me.globalChangeFolderField
        End Get
        Set
            Me.globalChangeFolderField = value
            Me.RaisePropertyChanged("GlobalChangeFolder")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply listing the available global changes as an array of descriptions.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private globalChangesField() As GlobalChangeDescription
    
    ''' <summary>
    ''' XmlArrayItem gives every entry the element name GlobalChanges, the same name as the wrapper,
    ''' so the XML nests GlobalChanges elements inside a GlobalChanges element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GlobalChanges")>  _
    Public Property GlobalChanges() As GlobalChangeDescription()
        Get
            Return Me.globalChangesField
        End Get
        Set
            Me.globalChangesField = value
            Me.RaisePropertyChanged("GlobalChanges")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply describing one global change; it shares DisplayName, CatalogID, FormMetadata and
''' CodeTablePermissions with the parameters load reply but orders them differently, drops
''' DataformItem and adds TemplateSpec.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeInformationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private displayNameField As String
    
    Private catalogIDField As System.Guid
    
    Private formMetadataField As FormMetaData
    
    Private codeTablePermissionsField() As CodeTablePerm
    
    Private templateSpecField As CatalogBase
    
    ''' <summary>
    ''' Here DisplayName is element 0 while the load reply puts FormMetadata first, so XML from one
    ''' reply type will not deserialize cleanly as the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FormMetadata() As FormMetaData
        Get
            Return Me.formMetadataField
        End Get
        Set
            Me.formMetadataField = value
            Me.RaisePropertyChanged("FormMetadata")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property CodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.codeTablePermissionsField
        End Get
        Set
            Me.codeTablePermissionsField = value
            Me.RaisePropertyChanged("CodeTablePermissions")
        End Set
    End Property
    
    ''' <summary>
    ''' TemplateSpec is declared as CatalogBase; a derived instance serializes only if the
    ''' serializer knows that type, which this class does not declare here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property TemplateSpec() As CatalogBase
        Get
            Return Me.templateSpecField
        End Get
        Set
            Me.templateSpecField = value
            Me.RaisePropertyChanged("TemplateSpec")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Save reply that returns only the ID of the saved export definition, written as an attribute on
''' the reply element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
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
''' One output field of an export definition; two members are ordered child elements and the rest
''' are attributes, which Order does not apply to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionOutputMetadataField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' FieldWasFlattened and ParentView are the only members written as elements, at positions 0
    ''' and 1.
    ''' </summary>
    Private fieldWasFlattenedField As Boolean
    
    Private parentViewField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Starts as an empty string to match the DefaultValue below, so an alias that was never set is
    ''' left out of the XML and reads back as an empty string.
    ''' </summary>
    Private aliasNameField As String = ""
    
    ''' <summary>
    ''' ColumnOrder and SortSequence have no DefaultValue, so both are always written, even when
    ''' they are 0.
    ''' </summary>
    Private columnOrderField As Integer
    
    Private sortSequenceField As Integer
    
    ''' <summary>
    ''' Starts at ASC; the serializer skips the SortDirection attribute only when the value equals
    ''' the declared default of 0, and on reading a missing attribute leaves this initial value in
    ''' place.
    ''' </summary>
    Private sortDirectionField As ExportDefinitionFieldSortDirection = ExportDefinitionFieldSortDirection.ASC
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FieldWasFlattened() As Boolean
        Get
            Return Me.fieldWasFlattenedField
        End Get
        Set
            Me.fieldWasFlattenedField = value
            Me.RaisePropertyChanged("FieldWasFlattened")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParentView() As String
        Get
            Return Me.parentViewField
        End Get
        Set
            Me.parentViewField = value
            Me.RaisePropertyChanged("ParentView")
        End Set
    End Property
    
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
    ''' DefaultValue("") tells XmlSerializer to omit the attribute when the alias equals "", keeping
    ''' output short for the common unaliased case.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColumnOrder() As Integer
        Get
            Return Me.columnOrderField
        End Get
        Set
            Me.columnOrderField = value
            Me.RaisePropertyChanged("ColumnOrder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SortSequence() As Integer
        Get
            Return Me.sortSequenceField
        End Get
        Set
            Me.sortSequenceField = value
            Me.RaisePropertyChanged("SortSequence")
        End Set
    End Property
    
    ''' <summary>
    ''' The default is given as an Integer 0 while the property is an enum, so whether the attribute
    ''' is omitted depends on how the serializer compares that 0 with the enum value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CInt(0))>  _
    Public Property SortDirection() As ExportDefinitionFieldSortDirection
        Get
            Return Me.sortDirectionField
        End Get
        Set
            Me.sortDirectionField = value
            Me.RaisePropertyChanged("SortDirection")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A node in the export output tree: each node names a view, holds that view's output fields and
''' may hold child nodes of the same type, so the structure can nest to any depth.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionOutputMetadataNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Fields belong to this node's view; fields of nested views live in the child nodes, not here.
    ''' </summary>
    Private fieldsField() As ExportDefinitionOutputMetadataField
    
    ''' <summary>
    ''' Recursive reference to the same type; a Nothing array ends that branch of the tree.
    ''' </summary>
    Private nodesField() As ExportDefinitionOutputMetadataNode
    
    Private viewField As String
    
    ''' <summary>
    ''' ViewPath, AliasName and Index start at the values named in their DefaultValue attributes, so
    ''' a fresh node serializes without those attributes until they change.
    ''' </summary>
    Private viewPathField As String = ""
    
    Private aliasNameField As String = ""
    
    Private indexField As Integer = 0
    
    ''' <summary>
    ''' Items are written as short elements named f inside a Fields wrapper, which keeps large
    ''' definitions compact; readers must expect f, not the type name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property Fields() As ExportDefinitionOutputMetadataField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' Child nodes are written as elements named n inside a Nodes wrapper, so a deep tree becomes
    ''' nested Nodes and n elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Property Nodes() As ExportDefinitionOutputMetadataNode()
        Get
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    ''' <summary>
    ''' View is element 2, written after both arrays even though it identifies the node; changing
    ''' this order changes where readers look for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property View() As String
        Get
            Return Me.viewField
        End Get
        Set
            Me.viewField = value
            Me.RaisePropertyChanged("View")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ViewPath() As String
        Get
            Return Me.viewPathField
        End Get
        Set
            Me.viewPathField = value
            Me.RaisePropertyChanged("ViewPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    ''' <summary>
    ''' Index 0 is the default and is not written; any other value appears as an attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CInt(0))>  _
    Public Property Index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = value
            Me.RaisePropertyChanged("Index")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A field of a query view used by an export definition, with an optional ID-set reference written
''' as an element and its name, alias and sequence as attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionQueryViewField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDSetFieldInfoField As AdHocQueryIDSetFieldInfo
    
    Private nameField As String
    
    ''' <summary>
    ''' Unlike the output field's alias, this one has no initializer or DefaultValue, so it stays
    ''' Nothing until set and is then simply not written.
    ''' </summary>
    Private aliasNameField As String
    
    ''' <summary>
    ''' Starts at 0, the declared default, so Sequence appears in the XML only when nonzero.
    ''' </summary>
    Private sequenceField As Integer = 0
    
    ''' <summary>
    ''' When IDSetFieldInfo is Nothing the element is not written, and reading XML without it leaves
    ''' the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDSetFieldInfo() As AdHocQueryIDSetFieldInfo
        Get
            Return Me.iDSetFieldInfoField
        End Get
        Set
            Me.iDSetFieldInfoField = value
            Me.RaisePropertyChanged("IDSetFieldInfo")
        End Set
    End Property
    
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
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CInt(0))>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a single ID; unlike the other classes' ID properties, it is written as a child element
''' rather than an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryIDSetFieldInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
''' One sort column of an export definition, linking the exported column name to a source field and
''' view path, with every value written as an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionSortField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private exportColumnNameField As String
    
    Private fieldNameField As String
    
    Private viewPathField As String
    
    ''' <summary>
    ''' Index has no DefaultValue here, unlike the node's Index, so it is always written, even when
    ''' it is 0.
    ''' </summary>
    Private indexField As Integer
    
    Private aliasNameField As String
    
    ''' <summary>
    ''' Starts at Ascending; a missing SortOrder attribute on reading leaves this value in place.
    ''' </summary>
    Private sortOrderField As ExportSortFieldOrder = ExportSortFieldOrder.Ascending
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExportColumnName() As String
        Get
            Return Me.exportColumnNameField
        End Get
        Set
            Me.exportColumnNameField = value
            Me.RaisePropertyChanged("ExportColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
            Me.RaisePropertyChanged("FieldName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewPath() As String
        Get
            Return Me.viewPathField
        End Get
        Set
            Me.viewPathField = value
            Me.RaisePropertyChanged("ViewPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Index() As Integer
        Get
            Return Me.indexField
        End Get
        Set
            Me.indexField = value
            Me.RaisePropertyChanged("Index")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted when the value equals the declared default of 0; because that
    ''' default is an Integer while the property is an enum, omission depends on how the serializer
    ''' compares the two.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CInt(0))>  _
    Public Property SortOrder() As ExportSortFieldOrder
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
            Me.RaisePropertyChanged("SortOrder")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
