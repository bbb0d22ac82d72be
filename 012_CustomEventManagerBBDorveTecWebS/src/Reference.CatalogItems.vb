' Defines the XML shapes of replies from a web service that handles code table entries and browses
' a catalog of items: descriptions, entry data with site filters, add and delete results, item
' lists, single-item lookups and dependency trees. Each class keeps its values in private backing
' fields. Every property setter stores the new value and then raises PropertyChanged with that
' property's name, so bound views can refresh. XmlSerializer reads and writes these classes
' through the public properties, and the Order values, element or attribute markers and item names
' fix the layout. Replies nest: item rows carry a SourceInfo, and dependency trees hold nodes
' inside nodes.
Option Strict On
Option Explicit On



''' <summary>
''' The XmlType namespace places this type in the service's XML namespace, so elements in any other
''' namespace will not bind to these properties. Serializable permits runtime serialization.
''' DebuggerStepThrough makes the debugger skip these trivial accessors. DesignerCategory("code")
''' opens the file in code view rather than a designer. The same attribute set is repeated on every
''' class below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableEntryGetDescriptionReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until the setter runs, so a reply whose XML has no Description element leaves
    ''' it Nothing.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' Order:=0 fixes this element's position in the sequence. Once any member of a class uses
    ''' Order, XmlSerializer requires an Order on every element member of that class, so a new
    ''' property here needs one too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            ' The field is written before the event fires, so a handler that reads Description
            ' sees the new value. There is no equality check, so assigning the same text again
            ' still raises the event. The string must match the property name exactly, or bindings
            ' listening for "Description" will not update.
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by every setter in the class. XmlSerializer fills properties through these setters,
    ''' so the event also fires while a reply is being read, but a freshly created object has no
    ''' handlers attached at that point.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' VB's RaiseEvent does nothing when no handler is attached, so no null check is needed. The
    ''' method is Protected so that a derived class can raise the event for its own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries Description, InActive, Sequence, TSLong and an optional CodeTableSiteFilter, in that
''' element order. Fields with initializers are paired with DefaultValue attributes, so values equal
''' to the default are left out of the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableEntryGetDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private descriptionField As String
    
    ''' <summary>
    ''' The initializer matches the DefaultValue(false) on InActive. XmlSerializer skips writing a
    ''' value equal to its DefaultValue, and a reader that finds no InActive element leaves this
    ''' initializer in place. For example, InActive=False is written with no InActive element and
    ''' reads back as False.
    ''' </summary>
    Private inActiveField As Boolean = false
    
    ''' <summary>
    ''' Follows the same pairing with DefaultValue(0). Sequence=0 is not written and reads back as 0
    ''' when missing, while Sequence=5 is written as a Sequence element containing 5.
    ''' </summary>
    Private sequenceField As Integer = 0
    
    Private tSLongField As Long = 0
    
    ''' <summary>
    ''' Stays Nothing until set. XmlSerializer writes no CodeTableSiteFilter element while it is
    ''' Nothing, and a reply without that element leaves it Nothing, so readers must check it before
    ''' using Sites.
    ''' </summary>
    Private codeTableSiteFilterField As CodeTableSiteFilter
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property InActive() As Boolean
        Get
            Return Me.inActiveField
        End Get
        Set
            Me.inActiveField = value
            Me.RaisePropertyChanged("InActive")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValue is built from GetType(Long) and the text "0" so that its value is a Long,
    ''' the same type as the property. TSLong=0 is then omitted when written and reads back from the
    ''' 0 initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    ''' <summary>
    ''' Replacing the filter raises PropertyChanged here. Changes made inside the existing filter
    ''' object raise only the filter's own event, not this class's.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property CodeTableSiteFilter() As CodeTableSiteFilter
        Get
            Return Me.codeTableSiteFilterField
        End Get
        Set
            Me.codeTableSiteFilterField = value
            Me.RaisePropertyChanged("CodeTableSiteFilter")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds the Sites list that CodeTableEntryGetDataReply carries as its CodeTableSiteFilter.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableSiteFilter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The array is stored by reference. Writing into an element of the returned array changes this
    ''' object's data but raises no PropertyChanged, which fires only when a whole array is
    ''' assigned.
    ''' </summary>
    Private sitesField() As CodeTableSiteInfo
    
    ''' <summary>
    ''' With no XmlArrayItem name, each entry is written under its type name inside a Sites wrapper,
    ''' so two entries become two CodeTableSiteInfo elements inside Sites. A Nothing array writes no
    ''' wrapper at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Sites() As CodeTableSiteInfo()
        Get
            Return Me.sitesField
        End Get
        Set
            Me.sitesField = value
            Me.RaisePropertyChanged("Sites")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Pairs an ID with a SiteID, both written as Guid elements in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableSiteInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type, so this field holds a value even when never assigned. With no
    ''' DefaultValue, the ID element is written every time.
    ''' </summary>
    Private idField As System.Guid
    
    Private siteIDField As System.Guid
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SiteID() As System.Guid
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has no properties, so its XML form is an empty element and the reply body carries no values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableEntryDeleteReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one Guid, ID, which is written as an XML attribute rather than a child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CodeTableEntryAddReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' XmlAttribute puts ID on the enclosing element as an attribute, so it takes no Order. As a
    ''' value type with no DefaultValue, it is written for every reply.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds the rows returned in LoadedItems.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserLoadCatalogItemReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private loadedItemsField() As CatalogItemsListOutputRow
    
    ''' <summary>
    ''' XmlArrayItem("r") names each row element r instead of CatalogItemsListOutputRow, so two rows
    ''' are written as two r elements inside LoadedItems. Rows in CatalogBrowserGetItemsReply uses
    ''' the same short name, and changing either breaks reading replies that use r.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property LoadedItems() As CatalogItemsListOutputRow()
        Get
            Return Me.loadedItemsField
        End Get
        Set
            Me.loadedItemsField = value
            Me.RaisePropertyChanged("LoadedItems")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One catalog item row, used by LoadedItems, Rows and DependencyTreeNode.OutputRow. Every member
''' except Source is an XML attribute, so a row is written as a single element with attributes and
''' at most one child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogItemsListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Source is the only child element of a row because XML attributes can carry only simple
    ''' values, and SourceInfo is a class with its own attributes.
    ''' </summary>
    Private sourceField As SourceInfo
    
    Private itemTypeField As CatalogItemType
    
    Private itemIDField As String
    
    Private itemNameField As String
    
    Private itemDescriptionField As String
    
    Private itemAuthorField As String
    
    Private itemResourceNameField As String
    
    ''' <summary>
    ''' Starts at SP to match the DefaultValue on ImplementationType. A row with SP carries no
    ''' ImplementationType attribute, and a row read without one comes back as SP.
    ''' </summary>
    Private implementationTypeField As CatalogImplementationType = CatalogImplementationType.SP
    
    Private itemExistsField As Boolean = false
    
    Private reportDeployLocationField As String
    
    Private reportFileNameField As String
    
    Private hasDependenciesField As Boolean = false
    
    ''' <summary>
    ''' The initializer and the DefaultValue on ItemXml hold the same value. A row whose ItemXml
    ''' equals it writes no attribute, and a row read without the attribute gets that value back.
    ''' </summary>
    Private itemXmlField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Source() As SourceInfo
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
            Me.RaisePropertyChanged("Source")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue is set, so ItemType is written as attribute text for every row, including
    ''' rows where it was never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemType() As CatalogItemType
        Get
            Return Me.itemTypeField
        End Get
        Set
            Me.itemTypeField = value
            Me.RaisePropertyChanged("ItemType")
        End Set
    End Property
    
    ''' <summary>
    ''' String attributes stay Nothing until set, and XmlSerializer does not write Nothing
    ''' attributes. A missing ItemID, ItemName, ItemDescription, ItemAuthor or ItemResourceName
    ''' therefore reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemID() As String
        Get
            Return Me.itemIDField
        End Get
        Set
            Me.itemIDField = value
            Me.RaisePropertyChanged("ItemID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemName() As String
        Get
            Return Me.itemNameField
        End Get
        Set
            Me.itemNameField = value
            Me.RaisePropertyChanged("ItemName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemDescription() As String
        Get
            Return Me.itemDescriptionField
        End Get
        Set
            Me.itemDescriptionField = value
            Me.RaisePropertyChanged("ItemDescription")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemAuthor() As String
        Get
            Return Me.itemAuthorField
        End Get
        Set
            Me.itemAuthorField = value
            Me.RaisePropertyChanged("ItemAuthor")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ItemResourceName() As String
        Get
            Return Me.itemResourceNameField
        End Get
        Set
            Me.itemResourceNameField = value
            Me.RaisePropertyChanged("ItemResourceName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CatalogImplementationType.SP)>  _
    Public Property ImplementationType() As CatalogImplementationType
        Get
            Return Me.implementationTypeField
        End Get
        Set
            Me.implementationTypeField = value
            Me.RaisePropertyChanged("ImplementationType")
        End Set
    End Property
    
    ''' <summary>
    ''' ItemExists and HasDependencies follow the same rule with false: True is written as an
    ''' attribute, and False is left out and reads back as False from the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ItemExists() As Boolean
        Get
            Return Me.itemExistsField
        End Get
        Set
            Me.itemExistsField = value
            Me.RaisePropertyChanged("ItemExists")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportDeployLocation() As String
        Get
            Return Me.reportDeployLocationField
        End Get
        Set
            Me.reportDeployLocationField = value
            Me.RaisePropertyChanged("ReportDeployLocation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportFileName() As String
        Get
            Return Me.reportFileNameField
        End Get
        Set
            Me.reportFileNameField = value
            Me.RaisePropertyChanged("ReportFileName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasDependencies() As Boolean
        Get
            Return Me.hasDependenciesField
        End Get
        Set
            Me.hasDependenciesField = value
            Me.RaisePropertyChanged("HasDependencies")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ItemXml() As String
        Get
            Return Me.itemXmlField
        End Get
        Set
            Me.itemXmlField = value
            Me.RaisePropertyChanged("ItemXml")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes a source with a Name attribute and a Type attribute. It serves both as a row's Source
''' element and as an entry of the Sources list in CatalogBrowserGetItemsReply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SourceInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
    ''' <summary>
    ''' The Assembly initializer matches the DefaultValue on Type, so an Assembly source is written
    ''' with only its Name attribute.
    ''' </summary>
    Private typeField As SourceType = SourceType.Assembly
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(SourceType.Assembly)>  _
    Public Property Type() As SourceType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries Rows plus three lists, Authors, ItemTypes and Sources. Order fixes the four wrappers in
''' that sequence, and their items use the short element names r, a, t and s.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserGetItemsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private rowsField() As CatalogItemsListOutputRow
    
    ''' <summary>
    ''' Each string becomes an a element inside Authors. For example, the array {"x", "y"} is
    ''' written as two a elements holding x and y.
    ''' </summary>
    Private authorsField() As String
    
    Private itemTypesField() As CatalogItemType
    
    Private sourcesField() As SourceInfo
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property Rows() As CatalogItemsListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("a")>  _
    Public Property Authors() As String()
        Get
            Return Me.authorsField
        End Get
        Set
            Me.authorsField = value
            Me.RaisePropertyChanged("Authors")
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=false writes each entry as a plain t element with no xsi:nil marker.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("t", IsNullable:=false)>  _
    Public Property ItemTypes() As CatalogItemType()
        Get
            Return Me.itemTypesField
        End Get
        Set
            Me.itemTypesField = value
            Me.RaisePropertyChanged("ItemTypes")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as an s element with Name and Type attributes. XmlSerializer does not
    ''' preserve object identity, so a source that also appears inside rows comes back as a separate
    ''' object from the one in this list.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("s")>  _
    Public Property Sources() As SourceInfo()
        Get
            Return Me.sourcesField
        End Get
        Set
            Me.sourcesField = value
            Me.RaisePropertyChanged("Sources")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a CatalogBase element and a HasBeenLoaded flag, in that order. The CatalogBase element is
''' omitted while the property is Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserGetItemByIDReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogBaseField As CatalogBase
    
    ''' <summary>
    ''' Has no initializer and no DefaultValue, so HasBeenLoaded is written in every reply, False
    ''' included. A reply missing it reads back as False.
    ''' </summary>
    Private hasBeenLoadedField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogBase() As CatalogBase
        Get
            Return Me.catalogBaseField
        End Get
        Set
            Me.catalogBaseField = value
            Me.RaisePropertyChanged("CatalogBase")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property HasBeenLoaded() As Boolean
        Get
            Return Me.hasBeenLoadedField
        End Get
        Set
            Me.hasBeenLoadedField = value
            Me.RaisePropertyChanged("HasBeenLoaded")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One node of a dependency tree, holding the row it stands for and its child nodes. Each child is
''' again a DependencyTreeNode, so the XML nests to any depth.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DependencyTreeNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private outputRowField As CatalogItemsListOutputRow
    
    ''' <summary>
    ''' A leaf may hold Nothing, which writes no Nodes wrapper, or an empty array, which writes an
    ''' empty wrapper. Readers should handle both.
    ''' </summary>
    Private nodesField() As DependencyTreeNode
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OutputRow() As CatalogItemsListOutputRow
        Get
            Return Me.outputRowField
        End Get
        Set
            Me.outputRowField = value
            Me.RaisePropertyChanged("OutputRow")
        End Set
    End Property
    
    ''' <summary>
    ''' Children are written as DependencyTreeNode elements inside each Nodes wrapper. XmlSerializer
    ''' walks them recursively, and a node reachable from itself makes serialization fail with a
    ''' circular reference exception, so the structure must stay a tree.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Nodes() As DependencyTreeNode()
        Get
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The top-level holder of a dependency tree, through which the whole tree is reached.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DependencyTree
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until set. While it is Nothing no Root element is written, and the tree has no
    ''' nodes.
    ''' </summary>
    Private rootField As DependencyTreeNode
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Root() As DependencyTreeNode
        Get
            Return Me.rootField
        End Get
        Set
            Me.rootField = value
            ' Replacing the root raises PropertyChanged here. Edits deeper in the tree raise the
            ' event only on the node whose property changed.
            Me.RaisePropertyChanged("Root")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
