
''' <summary>
''' Template data in the bb_dorvetec_webpagemodel XML namespace. The two arrays become child
''' elements in the sequence given by Order, and every other serialized member is an attribute
''' on the template element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Class WebTemplate
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing array for WebPageParts. It stays Nothing until a caller assigns it or
    ''' deserialization reads a WebPageParts wrapper element, so code that reads it must handle
    ''' Nothing as well as an empty array.
    ''' </summary>
    Private webPagePartsField() As WebPagePart
    
    ''' <summary>
    ''' Backing array for WebDeliveryChannelLayouts. It can be Nothing or empty in the same way as
    ''' the parts array, and each entry is read from an item element named after the
    ''' WebDeliveryChannelLayout type.
    ''' </summary>
    Private webDeliveryChannelLayoutsField() As WebDeliveryChannelLayout
    
    Private nameField As String
    
    ''' <summary>
    ''' This Guid has no Specified flag and no DefaultValue, so XmlSerializer writes the ID
    ''' attribute on every save, whether or not a value was ever assigned.
    ''' </summary>
    Private idField As System.Guid
    
    Private folderIDField As System.Guid
    
    ''' <summary>
    ''' XmlSerializer reads this flag through FolderIDSpecified. While it is False, the FolderID
    ''' attribute is left out of the output. When a FolderID attribute is read, the serializer sets
    ''' the flag to True.
    ''' </summary>
    Private folderIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' The initializer must match IsPageModel's DefaultValue(True). On save, XmlSerializer omits
    ''' the attribute when the value is True. On load, it leaves the field untouched when the
    ''' attribute is absent. If this started as False, a saved True would be omitted and then read
    ''' back as False.
    ''' </summary>
    Private isPageModelField As Boolean = true
    
    Private webLayoutIDField As System.Guid
    
    Private webLayoutIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' This pairs with DefaultValue(0) the same way IsPageModel pairs with its default. A
    ''' PrimaryKey of 0 is not written, and a missing attribute reads back as 0 only because the
    ''' field starts at 0.
    ''' </summary>
    Private primaryKeyField As Integer = 0
    
    ''' <summary>
    ''' Starts True to match IsThemed's DefaultValue(True). A themed template writes no IsThemed
    ''' attribute, and only False appears in the XML.
    ''' </summary>
    Private isThemedField As Boolean = true
    
    ''' <summary>
    ''' Paired with DefaultValue(1). A ThemeLayoutNumber of 1 is omitted from the XML, while 3 is
    ''' written as ThemeLayoutNumber="3". A document without the attribute yields 1 from this
    ''' initializer.
    ''' </summary>
    Private themeLayoutNumberField As Integer = 1
    
    ''' <summary>
    ''' Written as a WebPageParts wrapper element that holds one WebPagePart item per entry. Once
    ''' any member of a class carries Order, XmlSerializer requires Order on every element member,
    ''' so a new element property here needs one too. IsNullable false means null entries are not
    ''' written as nil items.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property WebPageParts() As WebPagePart()
        Get
            ' Returns the stored array itself, not a copy. Changing an element through it raises
            ' no PropertyChanged; only assigning a new array does.
            Return Me.webPagePartsField
        End Get
        Set
            ' Stores the caller's array reference as is, so the caller and this object share the
            ' same array afterwards.
            Me.webPagePartsField = value
            Me.RaisePropertyChanged("WebPageParts")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 writes this wrapper after WebPageParts in the output. Swapping the two Order values
    ''' would swap the two child elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property WebDeliveryChannelLayouts() As WebDeliveryChannelLayout()
        Get
            Return Me.webDeliveryChannelLayoutsField
        End Get
        Set
            Me.webDeliveryChannelLayoutsField = value
            Me.RaisePropertyChanged("WebDeliveryChannelLayouts")
        End Set
    End Property
    
    ''' <summary>
    ''' A Name of Nothing produces no attribute, because XmlSerializer does not write null attribute
    ''' values. An absent Name attribute reads back as Nothing.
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
    ''' The FolderID setter does not change FolderIDSpecified. Code that assigns a folder must also
    ''' set FolderIDSpecified to True; otherwise a save followed by a load returns a template
    ''' without that folder value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderID() As System.Guid
        Get
            Return Me.folderIDField
        End Get
        Set
            Me.folderIDField = value
            Me.RaisePropertyChanged("FolderID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore stops the flag from becoming an attribute of its own. The serializer still finds
    ''' it by the member name plus "Specified" and uses it to decide whether FolderID is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FolderIDSpecified() As Boolean
        Get
            Return Me.folderIDFieldSpecified
        End Get
        Set
            Me.folderIDFieldSpecified = value
            Me.RaisePropertyChanged("FolderIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue here works only together with the True initializer on isPageModelField.
    ''' Changing one without the other breaks round trips for whichever value is then omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsPageModel() As Boolean
        Get
            Return Me.isPageModelField
        End Get
        Set
            Me.isPageModelField = value
            Me.RaisePropertyChanged("IsPageModel")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same Specified pattern as FolderID. WebLayoutID and WebLayoutIDSpecified = True
    ''' must both be set for the attribute to reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebLayoutID() As System.Guid
        Get
            Return Me.webLayoutIDField
        End Get
        Set
            Me.webLayoutIDField = value
            Me.RaisePropertyChanged("WebLayoutID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WebLayoutIDSpecified() As Boolean
        Get
            Return Me.webLayoutIDFieldSpecified
        End Get
        Set
            Me.webLayoutIDFieldSpecified = value
            Me.RaisePropertyChanged("WebLayoutIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' A PrimaryKey of 0 is never written. Any other value is written in decimal, for example
    ''' PrimaryKey="42".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsThemed() As Boolean
        Get
            Return Me.isThemedField
        End Get
        Set
            Me.isThemedField = value
            Me.RaisePropertyChanged("IsThemed")
        End Set
    End Property
    
    ''' <summary>
    ''' ThemeLayoutNumber has no range check. Any Integer, including 0 or a negative number, is
    ''' stored and, if it differs from 1, written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(1)>  _
    Public Property ThemeLayoutNumber() As Integer
        Get
            Return Me.themeLayoutNumberField
        End Get
        Set
            Me.themeLayoutNumberField = value
            Me.RaisePropertyChanged("ThemeLayoutNumber")
        End Set
    End Property
    
    ''' <summary>
    ''' Every setter in this class raises this event, even when the new value equals the old one,
    ''' because none of the setters compare values before raising.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can raise the event for their own members. RaiseEvent does
    ''' nothing when no handler is attached, so setters work without subscribers. During
    ''' deserialization the setters run on an instance the serializer has just created, so no
    ''' handler receives those notifications.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A single part entry, used as an item in both WebTemplate.WebPageParts and WebPage.WebPageParts.
''' All of its serialized members are attributes, so each item element has no child content.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Class WebPagePart
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' PaneId is paired with paneIdFieldSpecified. An assigned PaneId stays out of the XML unless
    ''' PaneIdSpecified is also set to True.
    ''' </summary>
    Private paneIdField As Integer
    
    Private paneIdFieldSpecified As Boolean
    
    Private paneNameField As String
    
    Private webPartIDField As System.Guid
    
    ''' <summary>
    ''' Unlike PaneId, Sequence has no Specified flag and no DefaultValue, so it is written on every
    ''' save, including when it is 0.
    ''' </summary>
    Private sequenceField As Integer
    
    ''' <summary>
    ''' Paired with DefaultValue(0) on PrimaryKey: a value of 0 is not written, and a missing
    ''' attribute reads back as 0 from this initializer.
    ''' </summary>
    Private primaryKeyField As Integer = 0
    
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
    Public Property PaneId() As Integer
        Get
            Return Me.paneIdField
        End Get
        Set
            Me.paneIdField = value
            Me.RaisePropertyChanged("PaneId")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer uses it only to decide whether
    ''' PaneId is written, and sets it to True when it reads a PaneId attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PaneIdSpecified() As Boolean
        Get
            Return Me.paneIdFieldSpecified
        End Get
        Set
            Me.paneIdFieldSpecified = value
            Me.RaisePropertyChanged("PaneIdSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' PaneName is stored independently of PaneId. Neither setter updates the other, so nothing
    ''' here keeps the two consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PaneName() As String
        Get
            Return Me.paneNameField
        End Get
        Set
            Me.paneNameField = value
            Me.RaisePropertyChanged("PaneName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebPartID() As System.Guid
        Get
            Return Me.webPartIDField
        End Get
        Set
            Me.webPartIDField = value
            Me.RaisePropertyChanged("WebPartID")
        End Set
    End Property
    
    ''' <summary>
    ''' The class does not sort by Sequence. The containing array keeps entries in the order they
    ''' were stored or read, whatever their Sequence values are.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Links one delivery channel Guid to one layout Guid. Neither Guid has a Specified flag, so both
''' attributes are written on every save.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebDeliveryChannelLayout
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webDeliveryChannelIDField As System.Guid
    
    Private webLayoutIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebDeliveryChannelID() As System.Guid
        Get
            Return Me.webDeliveryChannelIDField
        End Get
        Set
            Me.webDeliveryChannelIDField = value
            Me.RaisePropertyChanged("WebDeliveryChannelID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebLayoutID() As System.Guid
        Get
            Return Me.webLayoutIDField
        End Get
        Set
            Me.webLayoutIDField = value
            Me.RaisePropertyChanged("WebLayoutID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' WebPageParts comes first (Order 0) as a wrapper of WebPagePart items, followed by
''' SecurityExceptions (Order 1) as a single element, and the other serialized members become
''' attributes. WebTemplateID holds only a Guid, so no WebTemplate object is referenced from here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebPage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webPagePartsField() As WebPagePart
    
    Private securityExceptionsField As WebSecurityExceptions
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' PageType has no DefaultValue, so it is written on every save.
    ''' </summary>
    Private pageTypeField As WebPageType
    
    Private nameField As String
    
    ''' <summary>
    ''' The initializer must stay equal to VanityName's DefaultValue. That way, an attribute omitted
    ''' because it matched the default reads back as the same value.
    ''' </summary>
    Private vanityNameField As String = ""
    
    ''' <summary>
    ''' This pairs with PageTitle's DefaultValue in the same way vanityNameField pairs with
    ''' VanityName's.
    ''' </summary>
    Private pageTitleField As String = ""
    
    ''' <summary>
    ''' Starts True to match IsPageModel's DefaultValue(True). Only a False value appears as an
    ''' attribute on the page element.
    ''' </summary>
    Private isPageModelField As Boolean = true
    
    Private webTemplateIDField As System.Guid
    
    Private folderIDField As System.Guid
    
    Private folderIDFieldSpecified As Boolean
    
    Private primaryKeyField As Integer = 0
    
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property WebPageParts() As WebPagePart()
        Get
            Return Me.webPagePartsField
        End Get
        Set
            Me.webPagePartsField = value
            Me.RaisePropertyChanged("WebPageParts")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as one SecurityExceptions element after the parts wrapper. When the property is
    ''' Nothing, the element is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SecurityExceptions() As WebSecurityExceptions
        Get
            Return Me.securityExceptionsField
        End Get
        Set
            Me.securityExceptionsField = value
            Me.RaisePropertyChanged("SecurityExceptions")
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
    ''' Written as the enum member's XML name. When reading, text that matches no member of
    ''' WebPageType makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageType() As WebPageType
        Get
            Return Me.pageTypeField
        End Get
        Set
            Me.pageTypeField = value
            Me.RaisePropertyChanged("PageType")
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
    ''' An attribute equal to the default is not written. Since the field starts at that same value,
    ''' a page read without VanityName ends up with the default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property VanityName() As String
        Get
            Return Me.vanityNameField
        End Get
        Set
            Me.vanityNameField = value
            Me.RaisePropertyChanged("VanityName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property PageTitle() As String
        Get
            Return Me.pageTitleField
        End Get
        Set
            Me.pageTitleField = value
            Me.RaisePropertyChanged("PageTitle")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsPageModel() As Boolean
        Get
            Return Me.isPageModelField
        End Get
        Set
            Me.isPageModelField = value
            Me.RaisePropertyChanged("IsPageModel")
        End Set
    End Property
    
    ''' <summary>
    ''' WebTemplateID has no Specified flag, so it is written even on pages never tied to a
    ''' template.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebTemplateID() As System.Guid
        Get
            Return Me.webTemplateIDField
        End Get
        Set
            Me.webTemplateIDField = value
            Me.RaisePropertyChanged("WebTemplateID")
        End Set
    End Property
    
    ''' <summary>
    ''' As with WebTemplate.FolderID, setting FolderID alone has no effect on output.
    ''' FolderIDSpecified must also be True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderID() As System.Guid
        Get
            Return Me.folderIDField
        End Get
        Set
            Me.folderIDField = value
            Me.RaisePropertyChanged("FolderID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FolderIDSpecified() As Boolean
        Get
            Return Me.folderIDFieldSpecified
        End Get
        Set
            Me.folderIDFieldSpecified = value
            Me.RaisePropertyChanged("FolderIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' A PrimaryKey of 0 is omitted, and a missing attribute reads back as 0 from primaryKeyField's
    ''' initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Layouts (Order 0) and StyleSheets (Order 1) become wrapper elements holding WebThemeLayout and
''' WebThemeStyleSheet items, and the remaining members become attributes. Deprecated,
''' DefaultStylesToInclude, PrimaryKey and both styling sequence numbers rely on field initializers
''' that match their DefaultValue attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Class WebTheme
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private layoutsField() As WebThemeLayout
    
    Private styleSheetsField() As WebThemeStyleSheet
    
    Private nameField As String
    
    ''' <summary>
    ''' Starts False to match Deprecated's DefaultValue(False). A theme is written with
    ''' Deprecated="true" only when it is flagged.
    ''' </summary>
    Private deprecatedField As Boolean = false
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Initialized to All to match DefaultValue(All). All is not written, any other member is
    ''' written by its name, and an absent attribute reads back as All.
    ''' </summary>
    Private defaultStylesToIncludeField As WebThemeDefaultStylesToInclude = WebThemeDefaultStylesToInclude.All
    
    Private idField As System.Guid
    
    Private imageIDField As System.Guid
    
    ''' <summary>
    ''' ImageID is written only while this flag, exposed as ImageIDSpecified, is True. The
    ''' serializer sets the flag when it reads an ImageID attribute.
    ''' </summary>
    Private imageIDFieldSpecified As Boolean
    
    Private primaryKeyField As Integer = 0
    
    ''' <summary>
    ''' Both styling sequence fields start at 0 to match their DefaultValue(0) attributes. Each is
    ''' written only when it is nonzero, for example DefaultStylingSequence="2".
    ''' </summary>
    Private defaultStylingSequenceField As Integer = 0
    
    Private layoutStylingSequenceField As Integer = 0
    
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Layouts() As WebThemeLayout()
        Get
            Return Me.layoutsField
        End Get
        Set
            Me.layoutsField = value
            Me.RaisePropertyChanged("Layouts")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute lines are listed in a different order than on Layouts, but only Order matters.
    ''' Order 1 writes StyleSheets after Layouts.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property StyleSheets() As WebThemeStyleSheet()
        Get
            Return Me.styleSheetsField
        End Get
        Set
            Me.styleSheetsField = value
            Me.RaisePropertyChanged("StyleSheets")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Deprecated() As Boolean
        Get
            Return Me.deprecatedField
        End Get
        Set
            Me.deprecatedField = value
            Me.RaisePropertyChanged("Deprecated")
        End Set
    End Property
    
    ''' <summary>
    ''' Description has no DefaultValue. A Description of Nothing produces no attribute, and any
    ''' other value, even an empty one, is written.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(WebThemeDefaultStylesToInclude.All)>  _
    Public Property DefaultStylesToInclude() As WebThemeDefaultStylesToInclude
        Get
            Return Me.defaultStylesToIncludeField
        End Get
        Set
            Me.defaultStylesToIncludeField = value
            Me.RaisePropertyChanged("DefaultStylesToInclude")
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
    ''' Setting ImageID does not set ImageIDSpecified. Both must be assigned for the image reference
    ''' to survive a save.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImageID() As System.Guid
        Get
            Return Me.imageIDField
        End Get
        Set
            Me.imageIDField = value
            Me.RaisePropertyChanged("ImageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ImageIDSpecified() As Boolean
        Get
            Return Me.imageIDFieldSpecified
        End Get
        Set
            Me.imageIDFieldSpecified = value
            Me.RaisePropertyChanged("ImageIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property DefaultStylingSequence() As Integer
        Get
            Return Me.defaultStylingSequenceField
        End Get
        Set
            Me.defaultStylingSequenceField = value
            Me.RaisePropertyChanged("DefaultStylingSequence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,Integer))>  _
    Public Property LayoutStylingSequence() As Integer
        Get
            Return Me.layoutStylingSequenceField
        End Get
        Set
            Me.layoutStylingSequenceField = value
            Me.RaisePropertyChanged("LayoutStylingSequence")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a single layout Guid, written as an attribute. Each WebTheme.Layouts entry is one such
''' item element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebThemeLayout
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webLayoutIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebLayoutID() As System.Guid
        Get
            Return Me.webLayoutIDField
        End Get
        Set
            Me.webLayoutIDField = value
            Me.RaisePropertyChanged("WebLayoutID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Unlike WebPagePart.Sequence, Sequence here has a Specified flag. A style sheet entry can
''' therefore omit its sequence entirely instead of writing 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebThemeStyleSheet
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webStyleSheetIDField As System.Guid
    
    Private sequenceField As Integer
    
    ''' <summary>
    ''' While this flag, exposed as SequenceSpecified, is False, the Sequence attribute is left out
    ''' even if Sequence was assigned.
    ''' </summary>
    Private sequenceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebStyleSheetID() As System.Guid
        Get
            Return Me.webStyleSheetIDField
        End Get
        Set
            Me.webStyleSheetIDField = value
            Me.RaisePropertyChanged("WebStyleSheetID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SequenceSpecified() As Boolean
        Get
            Return Me.sequenceFieldSpecified
        End Get
        Set
            Me.sequenceFieldSpecified = value
            Me.RaisePropertyChanged("SequenceSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Uses XmlElement on the array instead of XmlArray. Entries are written as repeated
''' WebMicrositeSetting elements directly inside the settings element, with no wrapper. Nothing and
''' an empty array both produce no child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebMicrositeSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webMicrositeSettingField() As WebMicrositeSetting
    
    ''' <summary>
    ''' UserStyleSheetID has no Specified flag, so it is written on every save.
    ''' </summary>
    Private userStyleSheetIDField As System.Guid
    
    ''' <summary>
    ''' The explicit element name "WebMicrositeSetting" sets the name of each repeated element.
    ''' Renaming the property would not change the XML, but changing this string would.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WebMicrositeSetting", Order:=0)>  _
    Public Property WebMicrositeSetting() As WebMicrositeSetting()
        Get
            Return Me.webMicrositeSettingField
        End Get
        Set
            Me.webMicrositeSettingField = value
            Me.RaisePropertyChanged("WebMicrositeSetting")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UserStyleSheetID() As System.Guid
        Get
            Return Me.userStyleSheetIDField
        End Get
        Set
            Me.userStyleSheetIDField = value
            Me.RaisePropertyChanged("UserStyleSheetID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A key/value pair with an Integer key. Nothing in the class or its container stops two entries
''' from sharing a Key; the array keeps both, and any lookup must decide which one applies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WebMicrositeSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Key has no DefaultValue or Specified flag, so it is always written, including when it is 0.
    ''' </summary>
    Private keyField As Integer
    
    ''' <summary>
    ''' Value is written only when it is not Nothing. An absent Value attribute reads back as
    ''' Nothing.
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Key() As Integer
        Get
            Return Me.keyField
        End Get
        Set
            Me.keyField = value
            Me.RaisePropertyChanged("Key")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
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
