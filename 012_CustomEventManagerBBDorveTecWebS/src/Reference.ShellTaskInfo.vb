
''' <summary>
''' Defines XML-serializable data shapes for shell widget, task wizard, task and task status
''' replies, each keeping its state in private fields behind public properties. Every property
''' setter stores the new value first and then raises PropertyChanged with that property's name, so
''' bound views hear of each assignment. The reply classes wrap a single info object or an array of
''' them, so XmlSerializer walks from a reply down into AvailableUIWidget, UIWidgetInfo,
''' ShellTaskWizardInfo, ShellFunctionalAreaTaskInfo or ShellTaskStatusInfo. Order values fix the
''' sequence of child elements, XmlAttribute members become attributes of the enclosing element, and
''' DefaultValue members are left out of the XML while they still hold their initializer's value.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AvailableUIWidget
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as Nothing; with no DefaultValue declared, XmlSerializer writes the Description
    ''' element only when a string is present.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' Null means no Categories wrapper is written at all, while an empty array writes an empty
    ''' wrapper, so readers can tell "not sent" from "none".
    ''' </summary>
    Private categoriesField() As String
    
    ''' <summary>
    ''' Starts as Guid.Empty, and with no DefaultValue the ID attribute is written even then, as the
    ''' all-zero Guid string.
    ''' </summary>
    Private idField As System.Guid
    
    Private titleField As String
    
    Private thumbnailImageKeyField As String
    
    ''' <summary>
    ''' Once any element member of a class has an Order, XmlSerializer requires one on every element
    ''' member, so a new element property here needs an Order too; 0 puts Description ahead of
    ''' Categories.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            ' The field is assigned before the event fires, so a handler that reads Description
            ' back sees the new value. There is no equality check, so assigning the same string
            ' again still raises the event.
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' Each string becomes a child element inside a Categories wrapper, in array order; no item
    ''' name is given, so the serializer's default name for strings is used.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Categories() As String()
        Get
            Return Me.categoriesField
        End Get
        Set
            ' Only the array reference is stored, so changing an element inside the array later
            ' raises no PropertyChanged; only assigning a new array does.
            Me.categoriesField = value
            Me.RaisePropertyChanged("Categories")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute on the AvailableUIWidget element rather than as a child, using the
    ''' Guid's standard hyphenated text form.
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
    ''' A Nothing title leaves the attribute out; an empty string writes Title="" instead.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    ''' <summary>
    ''' Same attribute rules as Title: omitted when Nothing, written as given otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ThumbnailImageKey() As String
        Get
            Return Me.thumbnailImageKeyField
        End Get
        Set
            Me.thumbnailImageKeyField = value
            Me.RaisePropertyChanged("ThumbnailImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' RaiseEvent in Visual Basic does nothing when no handler is attached, so the setters need no
    ''' Nothing check before raising.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so derived types can announce their own properties through the same event.
    ''' Listeners match on the text, so the string passed must equal the property name exactly:
    ''' setting Title to "Inbox" raises PropertyChanged with PropertyName "Title", and a renamed
    ''' property whose string is left unchanged would notify listeners under the old name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply carrying the list of widgets a user may add. DebuggerStepThrough makes the debugger step
''' over these accessors, as it does on every class in this file.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellGetUserAvailableUIWidgetsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply has no AvailableUIWidgets element; the wrapper is then not written
    ''' either.
    ''' </summary>
    Private availableUIWidgetsField() As AvailableUIWidget
    
    ''' <summary>
    ''' With no XmlArrayItem name, each entry is written as an AvailableUIWidget element inside the
    ''' AvailableUIWidgets wrapper, named after the item type.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property AvailableUIWidgets() As AvailableUIWidget()
        Get
            Return Me.availableUIWidgetsField
        End Get
        Set
            ' Replacing the array is the only change that raises PropertyChanged; editing an
            ' AvailableUIWidget inside it raises that item's own event instead.
            Me.availableUIWidgetsField = value
            Me.RaisePropertyChanged("AvailableUIWidgets")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Description of one placed widget: its data source and "more" link as child elements, with
''' identity, title, settings flag and size as attributes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Child element object; Nothing leaves the DataSource element out of the XML.
    ''' </summary>
    Private dataSourceField As UIWidgetDataSource
    
    Private moreLinkField As UIWidgetMoreLink
    
    Private idField As System.Guid
    
    Private titleField As String
    
    ''' <summary>
    ''' The False initializer matches DefaultValue(false) on HasSettings, so a new instance
    ''' serializes without the attribute, and reading XML that lacks it leaves False. HasSettings =
    ''' True writes HasSettings="true".
    ''' </summary>
    Private hasSettingsField As Boolean = false
    
    ''' <summary>
    ''' No initializer and no DefaultValue, so the Size attribute is written for every instance,
    ''' including one whose size was never set.
    ''' </summary>
    Private sizeField As UIWidgetSize
    
    ''' <summary>
    ''' Order 0 and 1 put DataSource before MoreLink inside the UIWidgetInfo element; swapping the
    ''' numbers would change the element order readers expect.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataSource() As UIWidgetDataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
            Me.RaisePropertyChanged("DataSource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property MoreLink() As UIWidgetMoreLink
        Get
            Return Me.moreLinkField
        End Get
        Set
            Me.moreLinkField = value
            Me.RaisePropertyChanged("MoreLink")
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
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue(false) is what lets the serializer skip the attribute; changing it without
    ''' changing the field initializer would make new instances write a value they never set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasSettings() As Boolean
        Get
            Return Me.hasSettingsField
        End Get
        Set
            Me.hasSettingsField = value
            Me.RaisePropertyChanged("HasSettings")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute, so its type must serialize to simple text.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Size() As UIWidgetSize
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
            Me.RaisePropertyChanged("Size")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply wrapping the single UIWidgetInfo returned for one widget.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellGetUIWidgetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply carries no UIWidgetInfo element, so callers reading the property can
    ''' get Nothing.
    ''' </summary>
    Private uIWidgetInfoField As UIWidgetInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UIWidgetInfo() As UIWidgetInfo
        Get
            Return Me.uIWidgetInfoField
        End Get
        Set
            Me.uIWidgetInfoField = value
            Me.RaisePropertyChanged("UIWidgetInfo")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A task wizard: its identity, name and description as attributes, and its ordered list of tasks
''' as child elements.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellTaskWizardInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Task entries keep their XML order in the array once read.
    ''' </summary>
    Private tasksField() As ShellFunctionalAreaTaskInfo
    
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Starting at "" rather than Nothing means a wizard read from XML without a Description
    ''' attribute reports an empty string, not Nothing.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' XmlArrayItem("tsk") names each entry, so two tasks come out as a Tasks wrapper holding two
    ''' tsk elements; renaming the item would stop existing XML with tsk entries from being read
    ''' into this array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("tsk")>  _
    Public Property Tasks() As ShellFunctionalAreaTaskInfo()
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
            Me.RaisePropertyChanged("Tasks")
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
    ''' Paired with the "" initializer: an empty description is omitted on write and restored as ""
    ''' on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Full description of one task: its action, search and add-menu options, meta tags and
''' dependencies as ordered child elements, and its identity, grouping, images, type, display flags
''' and folder placement as attributes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellFunctionalAreaTaskInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed as Object, so XmlSerializer records the runtime type with xsi:type when writing the
    ''' Action element, and reading that element back builds the type the XML names.
    ''' </summary>
    Private actionField As Object
    
    ''' <summary>
    ''' Child element object; Nothing leaves the PervasiveSearchOptions element out.
    ''' </summary>
    Private pervasiveSearchOptionsField As TaskPervasiveSearchOptions
    
    Private globalAddMenuOptionsField As TaskGlobalAddMenuOptions
    
    Private metaTagsField As MetaTags
    
    ''' <summary>
    ''' Null omits the TaskDependencies wrapper entirely; an empty array writes an empty one.
    ''' </summary>
    Private taskDependenciesField() As TaskDependencyType
    
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Each "" initializer from here to folderTaskGroupImageKeyField matches a DefaultValue("") on
    ''' its property, so unset text attributes are left out of the XML and read back as "" rather
    ''' than Nothing.
    ''' </summary>
    Private descriptionField As String = ""
    
    Private taskGroupField As String = ""
    
    Private taskGroupImageKeyField As String = ""
    
    Private imageKeyField As String = ""
    
    Private smallImageKeyField As String = ""
    
    ''' <summary>
    ''' No initializer and no DefaultValue, so TaskType is written on every task even when never
    ''' assigned.
    ''' </summary>
    Private taskTypeField As ActionItemType
    
    ''' <summary>
    ''' Each False initializer among these flags matches DefaultValue(false), so only flags set to
    ''' True appear in the XML.
    ''' </summary>
    Private displayOnHomePageField As Boolean = false
    
    Private displayAsActionField As Boolean = false
    
    Private appendSeparatorField As Boolean = false
    
    Private folderField As String = ""
    
    Private folderImageKeyField As String = ""
    
    Private isCustomizableField As Boolean = false
    
    Private folderTaskGroupField As String = ""
    
    Private folderTaskGroupImageKeyField As String = ""
    
    ''' <summary>
    ''' Order 0 through 4 fix the child sequence as Action, PervasiveSearchOptions,
    ''' GlobalAddMenuOptions, MetaTags, TaskDependencies; a new element member needs its own Order
    ''' value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Action() As Object
        Get
            Return Me.actionField
        End Get
        Set
            ' Any object may be stored, but serializing it works only for runtime types the
            ' XmlSerializer can handle for this Object member.
            Me.actionField = value
            Me.RaisePropertyChanged("Action")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PervasiveSearchOptions() As TaskPervasiveSearchOptions
        Get
            Return Me.pervasiveSearchOptionsField
        End Get
        Set
            Me.pervasiveSearchOptionsField = value
            Me.RaisePropertyChanged("PervasiveSearchOptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property GlobalAddMenuOptions() As TaskGlobalAddMenuOptions
        Get
            Return Me.globalAddMenuOptionsField
        End Get
        Set
            Me.globalAddMenuOptionsField = value
            Me.RaisePropertyChanged("GlobalAddMenuOptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property MetaTags() As MetaTags
        Get
            Return Me.metaTagsField
        End Get
        Set
            Me.metaTagsField = value
            Me.RaisePropertyChanged("MetaTags")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as a dependencies element inside the TaskDependencies wrapper, so
    ''' three dependencies give three dependencies elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("dependencies")>  _
    Public Property TaskDependencies() As TaskDependencyType()
        Get
            Return Me.taskDependenciesField
        End Get
        Set
            ' Only the array reference is kept, so editing an entry in place raises no
            ' PropertyChanged.
            Me.taskDependenciesField = value
            Me.RaisePropertyChanged("TaskDependencies")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue, so the ID attribute is written even when it is Guid.Empty.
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
    ''' No initializer and no DefaultValue, so Name is Nothing until set and the attribute is left
    ''' out while Nothing.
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' TaskGroup, TaskGroupImageKey, ImageKey and SmallImageKey all follow the "" default rule: an
    ''' empty value is never written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TaskGroup() As String
        Get
            Return Me.taskGroupField
        End Get
        Set
            Me.taskGroupField = value
            Me.RaisePropertyChanged("TaskGroup")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TaskGroupImageKey() As String
        Get
            Return Me.taskGroupImageKeyField
        End Get
        Set
            Me.taskGroupImageKeyField = value
            Me.RaisePropertyChanged("TaskGroupImageKey")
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
    Public Property SmallImageKey() As String
        Get
            Return Me.smallImageKeyField
        End Get
        Set
            Me.smallImageKeyField = value
            Me.RaisePropertyChanged("SmallImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute on every task, since this property has no DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskType() As ActionItemType
        Get
            Return Me.taskTypeField
        End Get
        Set
            Me.taskTypeField = value
            Me.RaisePropertyChanged("TaskType")
        End Set
    End Property
    
    ''' <summary>
    ''' DisplayOnHomePage = True writes DisplayOnHomePage="true"; False writes nothing and reads
    ''' back as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayOnHomePage() As Boolean
        Get
            Return Me.displayOnHomePageField
        End Get
        Set
            Me.displayOnHomePageField = value
            Me.RaisePropertyChanged("DisplayOnHomePage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayAsAction() As Boolean
        Get
            Return Me.displayAsActionField
        End Get
        Set
            Me.displayAsActionField = value
            Me.RaisePropertyChanged("DisplayAsAction")
        End Set
    End Property
    
    ''' <summary>
    ''' Same False default rule as the other flags; the attribute appears only when the value is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AppendSeparator() As Boolean
        Get
            Return Me.appendSeparatorField
        End Get
        Set
            Me.appendSeparatorField = value
            Me.RaisePropertyChanged("AppendSeparator")
        End Set
    End Property
    
    ''' <summary>
    ''' Folder and FolderImageKey share the "" default, so a task outside any folder carries neither
    ''' attribute.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FolderImageKey() As String
        Get
            Return Me.folderImageKeyField
        End Get
        Set
            Me.folderImageKeyField = value
            Me.RaisePropertyChanged("FolderImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted unless True, like DisplayOnHomePage.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
    
    ''' <summary>
    ''' FolderTaskGroup and FolderTaskGroupImageKey keep the "" default rule as well.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FolderTaskGroup() As String
        Get
            Return Me.folderTaskGroupField
        End Get
        Set
            Me.folderTaskGroupField = value
            Me.RaisePropertyChanged("FolderTaskGroup")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FolderTaskGroupImageKey() As String
        Get
            Return Me.folderTaskGroupImageKeyField
        End Get
        Set
            Me.folderTaskGroupImageKeyField = value
            Me.RaisePropertyChanged("FolderTaskGroupImageKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised from every setter above after the field is written, so handlers read the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply wrapping the single ShellTaskWizardInfo for a requested wizard.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellGetTaskWizardReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply has no TaskWizard element.
    ''' </summary>
    Private taskWizardField As ShellTaskWizardInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property TaskWizard() As ShellTaskWizardInfo
        Get
            Return Me.taskWizardField
        End Get
        Set
            Me.taskWizardField = value
            Me.RaisePropertyChanged("TaskWizard")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Status of one task: its identity, a StatusCode and a description, all written as attributes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellTaskStatusInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' The initializer and DefaultValue both use StatusCode.Error, so an Error status is left out
    ''' of the XML and a missing Status attribute reads back as Error; absence therefore means
    ''' Error, not success.
    ''' </summary>
    Private statusField As StatusCode = StatusCode.Error
    
    Private descriptionField As String = ""
    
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
    ''' Keep this DefaultValue and the field initializer equal; if they differed, a fresh instance
    ''' would write a status it never set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(StatusCode.Error)>  _
    Public Property Status() As StatusCode
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty description is omitted and read back as "".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply wrapping the single ShellTaskStatusInfo for a requested task.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellGetTaskStatusReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply has no TaskStatus element.
    ''' </summary>
    Private taskStatusField As ShellTaskStatusInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property TaskStatus() As ShellTaskStatusInfo
        Get
            Return Me.taskStatusField
        End Get
        Set
            Me.taskStatusField = value
            Me.RaisePropertyChanged("TaskStatus")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply wrapping the single ShellFunctionalAreaTaskInfo for a requested task.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShellGetTaskReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply has no Task element, so callers should expect Nothing from Task.
    ''' </summary>
    Private taskField As ShellFunctionalAreaTaskInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Task() As ShellFunctionalAreaTaskInfo
        Get
            Return Me.taskField
        End Get
        Set
            ' Assigning a new task object raises PropertyChanged for Task; changes made later to
            ' that task raise its own events instead.
            Me.taskField = value
            Me.RaisePropertyChanged("Task")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
