' Defines XML-serializable data classes for page definitions: a navigation tree, docked sections,
' a page header with context links, and action groups whose render location is either an explorer
' bar or a tab, plus a smart field specification and a tree-node reply in other XML namespaces.
' Public properties wrap private backing fields and are read and written by XmlSerializer, with
' child objects, arrays and long text mapped to ordered elements and scalars mapped to attributes.
' Each setter stores the new value and then calls RaisePropertyChanged with the property's own
' name, with no equality check, so assigning an unchanged value still notifies listeners. Each
' field initializer equals the DefaultValue on its property, which lets the serializer leave out
' an attribute holding the default and lets a reader get that value back from the initializer.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Navigation tree of a page definition, in the bb_dorvetec_pagedefinition namespace. Every setter
''' raises PropertyChanged, so instances can be bound to Windows Forms controls.
''' DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageNavigationTree
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as the first child element, Context; when this is Nothing the serializer writes
    ''' no Context element, and reading a document without one leaves it Nothing.
    ''' </summary>
    Private contextField As SectionContext
    
    ''' <summary>
    ''' Must stay equal to the DefaultValue on Caption. The serializer leaves out a Caption of
    ''' "Navigation", so a reader that finds no attribute gets "Navigation" only through this
    ''' initializer; if the two differed, a round trip would change the value.
    ''' </summary>
    Private captionField As String = "Navigation"
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' Held as text rather than Boolean, and the default check is an exact string comparison:
    ''' "True" is left out on write, while "true" or "TRUE" is written out as given.
    ''' </summary>
    Private visibleField As String = "True"
    
    Private dataListIDField As String
    
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Once any member of a class sets Order, XmlSerializer requires every element member of that
    ''' class to set it, so a new element property here needs an Order too; attributes are not
    ''' affected.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Context() As SectionContext
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            ' Notification comes after the store, so a handler reading Context inside the event
            ' already sees the new value.
            Me.RaisePropertyChanged("Context")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("Navigation")>  _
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListID() As String
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so derived classes can raise the event for their own properties; it takes the name
    ''' as plain text, so a misspelled name compiles but no binding reacts to it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' VB's RaiseEvent does nothing when no handler is attached, so no null check is needed;
        ' attached handlers run synchronously, before the setter returns.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A docked section wraps one Section element and carries its identity, caption and display flag as
''' attributes; it has the same store-then-notify setters as the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class DockedPageSection
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private sectionField As SectionType
    
    ''' <summary>
    ''' A value type with no DefaultValue, so the ID attribute is written for every instance,
    ''' including one whose ID was never assigned.
    ''' </summary>
    Private idField As System.Guid
    
    Private captionField As String = "Details"
    
    Private imageKeyField As String
    
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' The default here is lowercase "false", unlike the "False" on DefaultCollapsed; because the
    ''' match is exact, "False" set on this property is written out while "false" is left out.
    ''' </summary>
    Private autoDisplayField As String = "false"
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Section() As SectionType
        Get
            Return Me.sectionField
        End Get
        Set
            Me.sectionField = value
            Me.RaisePropertyChanged("Section")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("Details")>  _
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("false")>  _
    Public Property AutoDisplay() As String
        Get
            Return Me.autoDisplayField
        End Get
        Set
            Me.autoDisplayField = value
            Me.RaisePropertyChanged("AutoDisplay")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A page header holds a list of context links plus caption, image and favorite-caption attributes;
''' unlike the other classes its Caption has no default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageHeader
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing and an empty array are different states: Nothing writes no ContextLinks element at
    ''' all.
    ''' </summary>
    Private contextLinksField() As ContextLink
    
    ''' <summary>
    ''' No initializer and no DefaultValue, so a Nothing caption writes no attribute and reads back
    ''' as Nothing.
    ''' </summary>
    Private captionField As String
    
    Private imageKeyField As String
    
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Both favorite-caption fields start as empty text, so an unset header writes neither
    ''' attribute.
    ''' </summary>
    Private favoriteCaptionField As String = ""
    
    Private favoriteCaptionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Writes a ContextLinks wrapper element with one ContextLink child per array entry, the item
    ''' element taking the type's name; IsNullable false keeps null entries from being written as
    ''' nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property ContextLinks() As ContextLink()
        Get
            Return Me.contextLinksField
        End Get
        Set
            ' Only replacing the whole array raises ContextLinks; changing an entry of the
            ' existing array goes through no setter and notifies nothing.
            Me.contextLinksField = value
            Me.RaisePropertyChanged("ContextLinks")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FavoriteCaption() As String
        Get
            Return Me.favoriteCaptionField
        End Get
        Set
            Me.favoriteCaptionField = value
            Me.RaisePropertyChanged("FavoriteCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FavoriteCaptionResourceKey() As String
        Get
            Return Me.favoriteCaptionResourceKeyField
        End Get
        Set
            Me.favoriteCaptionResourceKeyField = value
            Me.RaisePropertyChanged("FavoriteCaptionResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A context link pairs a structured caption element with an identity and target attributes, so it
''' is the unit repeated inside PageHeader.ContextLinks.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ContextLink
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the Caption attributes in the other classes, this caption is a ContextLinkCaption
    ''' child element, so it can carry its own attributes and text.
    ''' </summary>
    Private captionField As ContextLinkCaption
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' PageID, TabID and ContextID are stored as free text rather than Guid, so the serializer
    ''' accepts any attribute value here without parsing it.
    ''' </summary>
    Private pageIDField As String
    
    Private tabIDField As String
    
    Private contextIDField As String
    
    ''' <summary>
    ''' Same exact-match rule as the other Visible flags: only the string "True" is left out on
    ''' write.
    ''' </summary>
    Private visibleField As String = "True"
    
    Private imageKeyField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Caption() As ContextLinkCaption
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As String
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As String
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextID() As String
        Get
            Return Me.contextIDField
        End Get
        Set
            Me.contextIDField = value
            Me.RaisePropertyChanged("ContextID")
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Caption of a context link: attributes give the label and resource keys, and the element's text
''' content is the caption value itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ContextLinkCaption
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private labelField As String
    
    Private captionResourceKeyField As String = ""
    
    Private labelResourceKeyField As String = ""
    
    ''' <summary>
    ''' Bound with XmlText below, so &lt;Caption Label="Name"&gt;Shown text&lt;/Caption&gt; reads
    ''' with Label "Name" and Value "Shown text".
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property LabelResourceKey() As String
        Get
            Return Me.labelResourceKeyField
        End Get
        Set
            Me.labelResourceKeyField = value
            Me.RaisePropertyChanged("LabelResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' An element's text content carries no name, so the serializer maps at most one XmlText member
    ''' per class; a second text property here would fail.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' An action group is an ordered list of actions followed by one render location, with identity,
''' caption, visibility and collapse state as attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageActionGroup
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized inside an Actions wrapper; the item name "Action" overrides the type name, so
    ''' each PageActionType is read and written as an Action child.
    ''' </summary>
    Private actionsField() As PageActionType
    
    ''' <summary>
    ''' Order 1 places RenderLocation after the Actions list; a document with the two swapped does
    ''' not match this sequence.
    ''' </summary>
    Private renderLocationField As PageActionGroupRenderLocation
    
    Private idField As System.Guid
    
    Private captionField As String
    
    ''' <summary>
    ''' Starts as empty text here, while ImageKey in the other classes starts as Nothing; either way
    ''' an unset key writes no attribute, but this one reads back as empty text rather than Nothing.
    ''' </summary>
    Private imageKeyField As String = ""
    
    Private captionResourceKeyField As String = ""
    
    Private visibleField As String = "True"
    
    ''' <summary>
    ''' Capitalized "False", so setting "false" here is written out because it does not match the
    ''' default exactly.
    ''' </summary>
    Private defaultCollapsedField As String = "False"
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Property Actions() As PageActionType()
        Get
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RenderLocation() As PageActionGroupRenderLocation
        Get
            Return Me.renderLocationField
        End Get
        Set
            Me.renderLocationField = value
            Me.RaisePropertyChanged("RenderLocation")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("False")>  _
    Public Property DefaultCollapsed() As String
        Get
            Return Me.defaultCollapsedField
        End Get
        Set
            Me.defaultCollapsedField = value
            Me.RaisePropertyChanged("DefaultCollapsed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds exactly one child element whose name selects its type, so the render location is either an
''' explorer bar or a tab.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageActionGroupRenderLocation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed as Object because it takes one of two unrelated types; callers must test its runtime
    ''' type before using it.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' On read, an ExplorerBar element creates a PageActionGroupRenderLocationExplorerBar and a Tab
    ''' element creates a PageActionGroupRenderLocationTab; on write, the object's runtime type
    ''' picks the element name, and an object of any other type makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExplorerBar", GetType(PageActionGroupRenderLocationExplorerBar), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Tab", GetType(PageActionGroupRenderLocationTab), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has no fields, so its only content is the presence of an empty ExplorerBar element, which
''' selects that render location.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageActionGroupRenderLocationExplorerBar
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing in this class calls RaisePropertyChanged, because it has no properties to change.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The tab choice of a render location, naming the target tab by its ID attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class PageActionGroupRenderLocationTab
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Like the other Guid IDs, always written as an attribute, since Guid has no DefaultValue
    ''' here.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartfield")>  _
Partial Public Class SmartFieldSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Smart field specification in the bb_dorvetec_smartfield namespace. It derives from
    ''' CatalogBase and has no PropertyChanged event of its own; its setters call the
    ''' RaisePropertyChanged reachable from this class. Elements are ResourceFile,
    ''' CreateProcedureSQL and FormMetaData in that order; every other member is an attribute.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' An element rather than an attribute, at Order 1 after ResourceFile, so the procedure text
    ''' travels as escaped element content.
    ''' </summary>
    Private createProcedureSQLField As String
    
    Private formMetaDataField As FormMetaData
    
    Private sPNameField As String
    
    ''' <summary>
    ''' Its type is SmartFieldSpecDataType; the attribute text is read and written through that
    ''' type.
    ''' </summary>
    Private dataTypeField As SmartFieldSpecDataType
    
    Private recordTypeField As String
    
    Private displayNameField As String
    
    Private description1Field As String
    
    Private smartFieldFolderField As String
    
    Private valueRecordTypeField As String
    
    ''' <summary>
    ''' Matches DefaultValue(false) on HasSiteFilter, so the attribute appears only when the flag is
    ''' true.
    ''' </summary>
    Private hasSiteFilterField As Boolean = false
    
    Private currencyFieldIDField As String
    
    Private bypassProcessorUpdateField As Boolean = false
    
    ''' <summary>
    ''' Order 0 makes ResourceFile the first child element, ahead of CreateProcedureSQL and
    ''' FormMetaData.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CreateProcedureSQL() As String
        Get
            Return Me.createProcedureSQLField
        End Get
        Set
            Me.createProcedureSQLField = value
            Me.RaisePropertyChanged("CreateProcedureSQL")
        End Set
    End Property
    
    ''' <summary>
    ''' The other members belong to bb_dorvetec_smartfield, but this element is qualified with
    ''' bb_dorvetec_commontypes. Moving it to another namespace means readers no longer recognize
    ''' it.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SPName() As String
        Get
            Return Me.sPNameField
        End Get
        Set
            Me.sPNameField = value
            Me.RaisePropertyChanged("SPName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataType() As SmartFieldSpecDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    ''' <summary>
    ''' The XML attribute is named Description while the property is Description1, so documents use
    ''' Description but PropertyChanged and bindings use Description1.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("Description")>  _
    Public Property Description1() As String
        Get
            Return Me.description1Field
        End Get
        Set
            Me.description1Field = value
            ' Raises with the property name, not the XML name, so handlers must listen for
            ' "Description1".
            Me.RaisePropertyChanged("Description1")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartFieldFolder() As String
        Get
            Return Me.smartFieldFolderField
        End Get
        Set
            Me.smartFieldFolderField = value
            Me.RaisePropertyChanged("SmartFieldFolder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValueRecordType() As String
        Get
            Return Me.valueRecordTypeField
        End Get
        Set
            Me.valueRecordTypeField = value
            Me.RaisePropertyChanged("ValueRecordType")
        End Set
    End Property
    
    ''' <summary>
    ''' A Boolean attribute is written as XML "true" only when set; false matches the default and is
    ''' left out, and a missing attribute reads back as false from the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasSiteFilter() As Boolean
        Get
            Return Me.hasSiteFilterField
        End Get
        Set
            Me.hasSiteFilterField = value
            Me.RaisePropertyChanged("HasSiteFilter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CurrencyFieldID() As String
        Get
            Return Me.currencyFieldIDField
        End Get
        Set
            Me.currencyFieldIDField = value
            Me.RaisePropertyChanged("CurrencyFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same pattern as HasSiteFilter: written only when true, false when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BypassProcessorUpdate() As Boolean
        Get
            Return Me.bypassProcessorUpdateField
        End Get
        Set
            Me.bypassProcessorUpdateField = value
            Me.RaisePropertyChanged("BypassProcessorUpdate")
        End Set
    End Property
End Class

''' <summary>
''' A reply type in a separate service namespace that wraps a single QueryViewTreeNode element and
''' notifies when it is replaced.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class QueryViewGetTreeNodeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private queryViewTreeNodeField As QueryViewTreeNode
    
    ''' <summary>
    ''' Order 0 on the only element, so it is the reply's sole child; a Nothing node writes an empty
    ''' reply.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property QueryViewTreeNode() As QueryViewTreeNode
        Get
            Return Me.queryViewTreeNodeField
        End Get
        Set
            Me.queryViewTreeNodeField = value
            ' Replacing the node raises QueryViewTreeNode, but changes made inside the existing
            ' node are not reported by this class.
            Me.RaisePropertyChanged("QueryViewTreeNode")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
