' Defines an object model for a UI widget specification that XmlSerializer reads and writes, with
' UIWidgetSpec at the root and nested classes for data sources, settings, save triggers and link
' actions. Each class keeps one private backing field per property, and every setter stores the
' value and then raises PropertyChanged with the property's name, so bound listeners see every
' assignment, including ones that leave the value unchanged. Order values fix the sequence of
' child elements, scalar values are written as XML attributes, and polymorphic slots are typed As
' Object with one named element for each allowed class. The serializer fills objects through the
' public setters, so a nested object exists only where its element appeared in the input;
' elsewhere the reference stays Nothing.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Partial Public Class UIWidgetSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Written first among the element members (Order 0) as a wrapper element whose items are named
    ''' after the RequiredSecurity type. Those items are placed in the same common-types namespace
    ''' that RequiredSecurity declares, so the two namespace settings must agree for items to be
    ''' read back. When the array is Nothing, no wrapper element is written.
    ''' </summary>
    Private requiredSecurityListField() As RequiredSecurity
    
    ''' <summary>
    ''' Stays Nothing until assigned or read from a ResourceFile element; a Nothing reference makes
    ''' the serializer leave that element out.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private dataSourceField As UIWidgetDataSource
    
    Private moreLinkField As UIWidgetMoreLink
    
    Private galleryOptionsField As UIWidgetGalleryOptions
    
    Private titleField As String
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' The initializer matches the DefaultValue on TitleResourceKey. The serializer omits the
    ''' attribute when the value equals that default, and when it reads a document without the
    ''' attribute, this initializer supplies the same value back, so the two must always change
    ''' together.
    ''' </summary>
    Private titleResourceKeyField As String = ""
    
    Private descriptionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Worked case: HasSettings = False is left out of the XML and comes back as False from this
    ''' initializer, while HasSettings = True is written as HasSettings="true".
    ''' </summary>
    Private hasSettingsField As Boolean = false
    
    ''' <summary>
    ''' Paired with the DefaultValue on Size: a widget set to SingleWide writes no Size attribute
    ''' and reads back as SingleWide. Changing only one side would silently alter widgets that
    ''' relied on the omitted attribute.
    ''' </summary>
    Private sizeField As UIWidgetSize = UIWidgetSize.SingleWide
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="bb_dorvetec_commontypes", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property RequiredSecurityList() As RequiredSecurity()
        Get
            ' Returns the stored array itself, so changing an element in place raises no
            ' PropertyChanged; only assigning a whole new array notifies listeners.
            Return Me.requiredSecurityListField
        End Get
        Set
            Me.requiredSecurityListField = value
            ' Raised after the store so that handlers reading the property see the new value. The
            ' name string must match the property name exactly, because listeners compare on it,
            ' and a rename that misses this literal breaks binding without any compile error.
            Me.RaisePropertyChanged("RequiredSecurityList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            ' ResourceFile is the second element (Order 1) and reads back as Nothing when its
            ' element is absent.
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DataSource() As UIWidgetDataSource
        Get
            ' DataSource is written third (Order 2); the runtime type of its Item decides which
            ' concrete data source element appears inside it.
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
            Me.RaisePropertyChanged("DataSource")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property MoreLink() As UIWidgetMoreLink
        Get
            ' MoreLink follows DataSource (Order 3); nothing here links the two, and either can be
            ' set without the other.
            Return Me.moreLinkField
        End Get
        Set
            Me.moreLinkField = value
            Me.RaisePropertyChanged("MoreLink")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property GalleryOptions() As UIWidgetGalleryOptions
        Get
            ' Order values 0 to 4 fix the element sequence RequiredSecurityList, ResourceFile,
            ' DataSource, MoreLink, GalleryOptions. XmlSerializer requires an Order on every
            ' element member once any member has one, so a new element property here needs its own
            ' Order value too.
            Return Me.galleryOptionsField
        End Get
        Set
            Me.galleryOptionsField = value
            Me.RaisePropertyChanged("GalleryOptions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Title() As String
        Get
            ' Title has no DefaultValue, so it is written whenever it is non-null; a Nothing title
            ' produces no attribute and reads back as Nothing.
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordType() As String
        Get
            ' Held as plain text, and this class applies no check to its content before storing or
            ' writing it.
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TitleResourceKey() As String
        Get
            ' Unlike Title, an unset resource key is simply left out of the output, because its
            ' value equals the declared default.
            Return Me.titleResourceKeyField
        End Get
        Set
            Me.titleResourceKeyField = value
            Me.RaisePropertyChanged("TitleResourceKey")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasSettings() As Boolean
        Get
            ' Only True ever appears in the output, since False matches the declared default.
            Return Me.hasSettingsField
        End Get
        Set
            Me.hasSettingsField = value
            Me.RaisePropertyChanged("HasSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(UIWidgetSize.SingleWide)>  _
    Public Property Size() As UIWidgetSize
        Get
            ' Size is an enum, so the serializer writes it as the member name rather than a
            ' number.
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
            Me.RaisePropertyChanged("Size")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class RequiredSecurity
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Type and ID are both attributes, so one entry serializes as a single element with no content
    ''' that carries two attributes.
    ''' </summary>
    Private typeField As RequiredSecurityType
    
    ''' <summary>
    ''' A Guid is a value type with no DefaultValue or Specified companion here, so the ID attribute
    ''' is written on every serialization and is never absent from the output.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Type() As RequiredSecurityType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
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
    
    ''' <summary>
    ''' Declaring the event makes Visual Basic create a hidden delegate field named
    ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can raise notifications for their own properties through
    ''' the same path.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local first means that if another thread removes the last
        ' handler between the null test and the call, the invocation still uses this snapshot
        ' instead of hitting Nothing.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the field is Nothing, so a setter costs only the store and this
        ' test.
        If (Not (handler) Is Nothing) Then
            ' Each call allocates new event args that carry only the name; because the args hold
            ' no value, handlers must re-read the property to get it.
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds one of three data source kinds. On writing, the runtime type picks the element name,
    ''' so a UIWidgetDataListDataSource becomes a DataList element; on reading, the element name
    ''' picks the type to create.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("DataForm", GetType(UIWidgetDataFormDataSource), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CustomUIModel", GetType(UIWidgetCustomUIModelDataSource), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("DataList", GetType(UIWidgetDataListDataSource), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Callers get back an Object, and under Option Strict they must use TryCast or a
            ' TypeOf test to reach the members of the concrete kind.
            Return Me.itemField
        End Get
        Set
            ' Any object can be assigned here, but only the three listed classes serialize; any
            ' other type makes the serializer throw InvalidOperationException when writing.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' Uses the same snapshot-then-test pattern as every other class here, so a handler removed
        ' concurrently cannot cause a null call.
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetCustomUIModelDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Within this data source, the elements appear in the order UIModel, SettingsOptions,
    ''' LinkActions; TitleFieldID is an attribute and sits outside that sequence.
    ''' </summary>
    Private uIModelField As ComponentIdentifier
    
    Private settingsOptionsField As UIWidgetDataFormSettingsOptions
    
    ''' <summary>
    ''' Written as a LinkActions wrapper with one LinkAction element per entry, in array order; the
    ''' item name comes from the array attribute, not from the class name.
    ''' </summary>
    Private linkActionsField() As UIWidgetDataFormLinkAction
    
    ''' <summary>
    ''' Plain text; this class does not check that the value names any of the fields referenced by
    ''' its settings or link actions.
    ''' </summary>
    Private titleFieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UIModel() As ComponentIdentifier
        Get
            Return Me.uIModelField
        End Get
        Set
            Me.uIModelField = value
            Me.RaisePropertyChanged("UIModel")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SettingsOptions() As UIWidgetDataFormSettingsOptions
        Get
            Return Me.settingsOptionsField
        End Get
        Set
            Me.settingsOptionsField = value
            Me.RaisePropertyChanged("SettingsOptions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property LinkActions() As UIWidgetDataFormLinkAction()
        Get
            ' Returned by reference, so replacing an entry in place does not raise PropertyChanged
            ' for LinkActions.
            Return Me.linkActionsField
        End Get
        Set
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TitleFieldID() As String
        Get
            Return Me.titleFieldIDField
        End Get
        Set
            Me.titleFieldIDField = value
            Me.RaisePropertyChanged("TitleFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormSettingsOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Worked case: two entries with FieldID values A and B serialize as a SettingsFields wrapper
    ''' holding two SettingsField elements, one with FieldID="A" and one with FieldID="B".
    ''' </summary>
    Private settingsFieldsField() As UIWidgetField
    
    ''' <summary>
    ''' Written after SettingsFields (Order 1); if it is left Nothing, no SaveSettingsTriggers
    ''' element appears.
    ''' </summary>
    Private saveSettingsTriggersField As UIWidgetDataFormSaveSettingsTriggers
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("SettingsField", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property SettingsFields() As UIWidgetField()
        Get
            Return Me.settingsFieldsField
        End Get
        Set
            Me.settingsFieldsField = value
            Me.RaisePropertyChanged("SettingsFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SaveSettingsTriggers() As UIWidgetDataFormSaveSettingsTriggers
        Get
            Return Me.saveSettingsTriggersField
        End Get
        Set
            Me.saveSettingsTriggersField = value
            Me.RaisePropertyChanged("SaveSettingsTriggers")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The whole element is this one attribute, so the same class serves as both SettingsField and
    ''' TriggerField items, with the element name supplied by the array that holds it.
    ''' </summary>
    Private fieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormSaveSettingsTriggers
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' TriggerActions are written before TriggerFields. The two arrays are independent, and either
    ''' may be Nothing, in which case its wrapper element is absent.
    ''' </summary>
    Private triggerActionsField() As UIWidgetAction
    
    ''' <summary>
    ''' Reuses UIWidgetField, so a trigger field and a settings field have the same shape and differ
    ''' only in the element name.
    ''' </summary>
    Private triggerFieldsField() As UIWidgetField
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerAction", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property TriggerActions() As UIWidgetAction()
        Get
            Return Me.triggerActionsField
        End Get
        Set
            Me.triggerActionsField = value
            Me.RaisePropertyChanged("TriggerActions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("TriggerField", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property TriggerFields() As UIWidgetField()
        Get
            Return Me.triggerFieldsField
        End Get
        Set
            Me.triggerFieldsField = value
            Me.RaisePropertyChanged("TriggerFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetAction
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Like UIWidgetField, this is a single-attribute element whose name comes from the containing
    ''' array, here TriggerAction.
    ''' </summary>
    Private actionIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As String
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormLinkAction
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ShowPage is the only child element; a LinkAction whose ShowPage is left Nothing serializes
    ''' as an element with just its LinkFieldID attribute.
    ''' </summary>
    Private showPageField As UIWidgetMoreLinkShowPageActionDescriptor
    
    Private linkFieldIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShowPage() As UIWidgetMoreLinkShowPageActionDescriptor
        Get
            Return Me.showPageField
        End Get
        Set
            Me.showPageField = value
            Me.RaisePropertyChanged("ShowPage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkFieldID() As String
        Get
            Return Me.linkFieldIDField
        End Get
        Set
            Me.linkFieldIDField = value
            Me.RaisePropertyChanged("LinkFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ActionContext is written before ActionParameters, while PageID and TabID travel as
    ''' attributes on this element itself.
    ''' </summary>
    Private actionContextField As UIWidgetMoreLinkActionContext
    
    Private actionParametersField As UIWidgetMoreLinkShowPageActionParameters
    
    ''' <summary>
    ''' PageID and TabID are Guids, so both attributes are written on every serialization, whether
    ''' or not they were ever set.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As UIWidgetMoreLinkActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ActionParameters() As UIWidgetMoreLinkShowPageActionParameters
        Get
            Return Me.actionParametersField
        End Get
        Set
            Me.actionParametersField = value
            Me.RaisePropertyChanged("ActionParameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either a UIWidgetActionContext, written as a UIWidgetContext element, or a
    ''' UIWidgetMoreLinkFormFieldActionContext, written as a FormField element; which one appears
    ''' depends only on the runtime type assigned.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("UIWidgetContext", GetType(UIWidgetActionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("FormField", GetType(UIWidgetMoreLinkFormFieldActionContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Returns Object, so callers test the type to learn which context branch was chosen.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkFormFieldActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Because of XmlText, the string becomes the element's text content rather than an attribute
    ''' or a child element, so a FormField context reads back as that element's inner text.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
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
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This class has no data members, so it serializes as an empty UIWidgetContext element; being
    ''' chosen as the action context is the only information it carries.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same snapshot of the hidden event field as in the other classes, taken before the null
        ' test.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
