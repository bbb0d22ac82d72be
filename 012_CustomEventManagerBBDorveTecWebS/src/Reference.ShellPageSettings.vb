' Holds the XML-serializable data types for a web service API namespace; XmlSerializer turns each
' property into an element or an attribute. Shell page settings nest from the page to its action
' groups and sections, then to a section's data list and its columns. Functional area settings
' carry only action groups. User favorites share an abstract base with six subtypes, which are
' told apart on the wire by type. A home page holds one favorite, and two reply types wrap either
' a home page or a favorites array. Every setter stores its value and then raises PropertyChanged
' with the property's name.
Option Strict On
Option Explicit On


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellPageSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized inside an ActionGroupSettings wrapper element, one element named s per entry, in
    ''' array order. A Nothing array writes no wrapper, while an empty array writes an empty
    ''' wrapper.
    ''' </summary>
    Private actionGroupSettingsField() As ShellPageActionGroupSettings
    
    ''' <summary>
    ''' Written after ActionGroupSettings because its Order is 1 and that one's is 0. Once any
    ''' element member has an Order, XmlSerializer requires an Order on every element member, so a
    ''' new element property here needs one too.
    ''' </summary>
    Private sectionSettingsField() As ShellPageSectionSettings
    
    ''' <summary>
    ''' Written as an attribute on the settings element, not as a child element. With no
    ''' DefaultValue, even Guid.Empty is written out.
    ''' </summary>
    Private idField As Global.System.Guid
    
    ''' <summary>
    ''' Raised only through RaisePropertyChanged. A setter with no subscribers still works, because
    ''' RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("s"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property ActionGroupSettings() As ShellPageActionGroupSettings()
        Get
            Return Me.actionGroupSettingsField
        End Get
        Set
            ' The caller's array reference is stored as is. Later changes to its elements show
            ' through this property but raise no PropertyChanged; only assigning a whole array
            ' does.
            Me.actionGroupSettingsField = value
            ' The literal must match the property's own name exactly, because listeners compare
            ' PropertyName as a string. If the property is renamed and the literal is not,
            ' listeners wait for a name that never arrives.
            Me.RaisePropertyChanged("ActionGroupSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("s")>  _
    Public Property SectionSettings() As ShellPageSectionSettings()
        Get
            Return Me.sectionSettingsField
        End Get
        Set
            ' The same reference rule as ActionGroupSettings applies: replacing the array
            ' notifies, but editing its entries does not.
            Me.sectionSettingsField = value
            Me.RaisePropertyChanged("SectionSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Shared by all setters. It builds new event args on every call and fires even when the
    ''' assigned value equals the old one, since no setter compares values before storing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellPageActionGroupSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nullable, so the XML can express true, false or unset. With IsNullable true, Nothing is
    ''' written as a Collapsed element marked xsi:nil instead of being left out, and such an element
    ''' reads back as Nothing.
    ''' </summary>
    Private collapsedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Serialized as an attribute in the Guid's hyphenated text form, and written even when empty.
    ''' </summary>
    Private idField As Global.System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property Collapsed() As System.Nullable(Of Boolean)
        Get
            Return Me.collapsedField
        End Get
        Set
            ' Assigning Nothing clears the flag and still raises PropertyChanged for Collapsed.
            Me.collapsedField = value
            Me.RaisePropertyChanged("Collapsed")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Each of these types declares its own event and raiser, because they share no base type other
    ''' than Object.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellPageSectionSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single nested object rather than an array. It serializes as one DataListSettings child
    ''' element, or as no element at all while it is Nothing.
    ''' </summary>
    Private dataListSettingsField As ShellPageSectionDataListSettings
    
    Private idField As Global.System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListSettings() As ShellPageSectionDataListSettings
        Get
            Return Me.dataListSettingsField
        End Get
        Set
            ' The nested object is shared by reference, so edits made through it raise its own
            ' PropertyChanged, not this class's event.
            Me.dataListSettingsField = value
            Me.RaisePropertyChanged("DataListSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellPageSectionDataListSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Columns go in a ColumnSettings wrapper with one s element each. XmlSerializer keeps their
    ''' array order on the round trip.
    ''' </summary>
    Private columnSettingsField() As ShellPageSectionDataListColumnSettings
    
    Private idField As Global.System.Guid
    
    ''' <summary>
    ''' A plain string attribute with no DefaultValue. Nothing is left out of the XML and reads back
    ''' as Nothing, while an empty string is written as an empty attribute and reads back as an
    ''' empty string.
    ''' </summary>
    Private sortFieldIDField As String
    
    ''' <summary>
    ''' No check limits the text accepted here; any string is stored and serialized exactly as
    ''' given.
    ''' </summary>
    Private sortDirectionField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("s"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property ColumnSettings() As ShellPageSectionDataListColumnSettings()
        Get
            Return Me.columnSettingsField
        End Get
        Set
            Me.columnSettingsField = value
            Me.RaisePropertyChanged("ColumnSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' Like the other IDs in these types, it is an attribute with no default, so it is
            ' always present in the XML.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SortFieldID() As String
        Get
            Return Me.sortFieldIDField
        End Get
        Set
            Me.sortFieldIDField = value
            Me.RaisePropertyChanged("SortFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SortDirection() As String
        Get
            Return Me.sortDirectionField
        End Get
        Set
            Me.sortDirectionField = value
            Me.RaisePropertyChanged("SortDirection")
        End Set
    End Property
    
    ''' <summary>
    ''' The same raiser as in the other settings types, serving four setters here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellPageSectionDataListColumnSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A string attribute with no default, so a Nothing FieldID is simply absent from the XML.
    ''' </summary>
    Private fieldIDField As String
    
    ''' <summary>
    ''' This initializer must stay equal to the DefaultValue on Width. XmlSerializer omits Width
    ''' when it equals 0, and on reading a missing attribute leaves this initial value, so 0
    ''' survives the round trip. With an initializer of 100, a stored 0 would be dropped on writing
    ''' and come back as 100.
    ''' </summary>
    Private widthField As Integer = 0
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Width() As Integer
        Get
            Return Me.widthField
        End Get
        Set
            ' There is no range check, so a negative width is stored, raised and serialized
            ' unchanged.
            Me.widthField = value
            Me.RaisePropertyChanged("Width")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellFunctionalAreaSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Uses the same wrapper-and-s layout as the shell page's action groups. Its items carry a Name
    ''' attribute instead of a Guid ID.
    ''' </summary>
    Private actionGroupSettingsField() As ShellFunctionalAreaActionGroupSettings
    
    ''' <summary>
    ''' An attribute written in Guid text form even when empty, since it has no DefaultValue.
    ''' </summary>
    Private idField As Global.System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("s"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property ActionGroupSettings() As ShellFunctionalAreaActionGroupSettings()
        Get
            Return Me.actionGroupSettingsField
        End Get
        Set
            Me.actionGroupSettingsField = value
            Me.RaisePropertyChanged("ActionGroupSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Keeps the functional area settings' notifications separate from the shell page types'
    ''' notifications.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellFunctionalAreaActionGroupSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The same nil-capable element as in ShellPageActionGroupSettings. Order 0 marks its only
    ''' element member, since Name is an attribute.
    ''' </summary>
    Private collapsedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Takes the place of the Guid ID used by the shell page variant. As an attribute, it is left
    ''' out of the XML while Nothing.
    ''' </summary>
    Private nameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property Collapsed() As System.Nullable(Of Boolean)
        Get
            Return Me.collapsedField
        End Get
        Set
            Me.collapsedField = value
            Me.RaisePropertyChanged("Collapsed")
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserHomePage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declared as the abstract base, but only two subtypes are mapped here. When writing, the
    ''' runtime type picks the element name, UserFavoritePage or UserFavoriteFunctionalArea. When
    ''' reading, the element name picks which subtype is created.
    ''' </summary>
    Private itemField As UserFavorite
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("UserFavoritePage", GetType(UserFavoritePage), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("UserFavoriteFunctionalArea", GetType(UserFavoriteFunctionalArea), Order:=0)>  _
    Public Property Item() As UserFavorite
        Get
            Return Me.itemField
        End Get
        Set
            ' Replacing the favorite raises Item; changes inside the favorite raise only that
            ' favorite's own event.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoriteFunctionalArea
    Inherits UserFavorite
    
    ''' <summary>
    ''' Declares no event, so the setters below call the base's Protected RaisePropertyChanged, and
    ''' handlers on the base event see these property names too.
    ''' </summary>
    Private functionalAreaIDField As Global.System.Guid
    
    ''' <summary>
    ''' The initializer equals the DefaultValue on Folder, so an empty folder is omitted on writing
    ''' and a missing attribute reads back as an empty string. A Nothing folder is also omitted, but
    ''' it reads back as an empty string, not Nothing.
    ''' </summary>
    Private folderField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FunctionalAreaID() As Global.System.Guid
        Get
            Return Me.functionalAreaIDField
        End Get
        Set
            Me.functionalAreaIDField = value
            Me.RaisePropertyChanged("FunctionalAreaID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Folder() As String
        Get
            Return Me.folderField
        End Get
        Set
            Me.folderField = value
            Me.RaisePropertyChanged("Folder")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteSmartQueryInstance)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteTask)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoritePage)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteReport)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteFunctionalArea)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteAdhocQuery))>  _
Partial Public MustInherit Class UserFavorite
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlInclude list above lets XmlSerializer handle all six subtypes wherever UserFavorite
    ''' is the declared type, marking each with xsi:type. Name has no DefaultValue, so any value
    ''' other than Nothing is written, even an empty string.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' The empty-string initializers on ImageKey and RecordType match their DefaultValue
    ''' attributes. Both are therefore omitted while empty and restored as empty strings when
    ''' absent.
    ''' </summary>
    Private imageKeyField As String = ""
    
    Private recordTypeField As String = ""
    
    ''' <summary>
    ''' The one event for the whole hierarchy. It reports changes to both base and subtype
    ''' properties, with the subtype instance as sender.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    ''' Protected so the subtypes can notify. VB allows RaiseEvent only inside the declaring class,
    ''' so subtype setters could not raise this event directly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoriteAdhocQuery
    Inherits UserFavorite
    
    ''' <summary>
    ''' Has the same shape as UserFavoriteSmartQueryInstance. Only the type name, carried as
    ''' xsi:type where the declared type is UserFavorite, tells the two apart on the wire.
    ''' </summary>
    Private queryIDField As Global.System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryID() As Global.System.Guid
        Get
            Return Me.queryIDField
        End Get
        Set
            Me.queryIDField = value
            Me.RaisePropertyChanged("QueryID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoritePage
    Inherits UserFavorite
    
    Private pageIDField As Global.System.Guid
    
    ''' <summary>
    ''' The initializer matches its DefaultValue of an empty string, so an empty context record ID
    ''' is omitted and a missing attribute reads back as an empty string.
    ''' </summary>
    Private contextRecordIDField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As Global.System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoriteSmartQueryInstance
    Inherits UserFavorite
    
    ''' <summary>
    ''' Same attribute layout as the ad hoc query's QueryID. Moving a favorite between the two types
    ''' keeps its Guid but changes its xsi:type.
    ''' </summary>
    Private queryIDField As Global.System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryID() As Global.System.Guid
        Get
            Return Me.queryIDField
        End Get
        Set
            Me.queryIDField = value
            Me.RaisePropertyChanged("QueryID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoriteReport
    Inherits UserFavorite
    
    ''' <summary>
    ''' No XmlArrayItem name is given, so each entry is written under the element name XmlSerializer
    ''' derives from ParameterValueDescriptor, inside a ParameterValues wrapper.
    ''' </summary>
    Private parameterValuesField() As ParameterValueDescriptor
    
    Private reportIDField As Global.System.Guid
    
    ''' <summary>
    ''' DisplayPromptArea and DisplayDocumentMap have no DefaultValue, so both are always written as
    ''' true or false. A missing attribute on reading leaves False.
    ''' </summary>
    Private displayPromptAreaField As Boolean
    
    Private displayDocumentMapField As Boolean
    
    ''' <summary>
    ''' True here matches the DefaultValue(true) on DisplayToolbar. True is omitted on writing and
    ''' an absent attribute reads back as True, so only false ever appears in the XML. Changing one
    ''' without the other would flip a stored value on the round trip.
    ''' </summary>
    Private displayToolbarField As Boolean = True
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property ParameterValues() As ParameterValueDescriptor()
        Get
            Return Me.parameterValuesField
        End Get
        Set
            ' Stores the array reference as given, so edits to its entries raise nothing here.
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As Global.System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayPromptArea() As Boolean
        Get
            Return Me.displayPromptAreaField
        End Get
        Set
            Me.displayPromptAreaField = value
            Me.RaisePropertyChanged("DisplayPromptArea")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayDocumentMap() As Boolean
        Get
            Return Me.displayDocumentMapField
        End Get
        Set
            Me.displayDocumentMapField = value
            Me.RaisePropertyChanged("DisplayDocumentMap")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property DisplayToolbar() As Boolean
        Get
            Return Me.displayToolbarField
        End Get
        Set
            Me.displayToolbarField = value
            Me.RaisePropertyChanged("DisplayToolbar")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoriteTask
    Inherits UserFavorite
    
    ''' <summary>
    ''' Like the other subtype keys, it is an attribute beside the base's Name, ImageKey and
    ''' RecordType attributes, not a child element.
    ''' </summary>
    Private taskIDField As Global.System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskID() As Global.System.Guid
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserHomePageGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A reply wrapper with one element at Order 0. A Nothing home page writes no UserHomePage
    ''' element and reads back as Nothing.
    ''' </summary>
    Private userHomePageField As UserHomePage
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserHomePage() As UserHomePage
        Get
            Return Me.userHomePageField
        End Get
        Set
            Me.userHomePageField = value
            Me.RaisePropertyChanged("UserHomePage")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoritesGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each favorite is an f element whose xsi:type names its subtype. This is how one array can
    ''' hold pages, reports, tasks and the other kinds, all made known through the XmlInclude list
    ''' on UserFavorite.
    ''' </summary>
    Private favoritesField() As UserFavorite
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Favorites() As UserFavorite()
        Get
            Return Me.favoritesField
        End Get
        Set
            Me.favoritesField = value
            Me.RaisePropertyChanged("Favorites")
        End Set
    End Property
    
    ''' <summary>
    ''' The same raiser as the home page reply; it fires only when the Favorites array itself is
    ''' replaced.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
