' Defines the XML shape of a task definition and the objects nested under it, for reading and
' writing with XmlSerializer. TaskSpec sits at the top. Its element members are written in their
' Order sequence, its Item picks one action descriptor by element name, and its TaskWizardInfo,
' PervasiveSearchOptions and GlobalAddMenuOptions lead down to the smaller classes further on.
' Every property setter stores the value first and then raises PropertyChanged with the property's
' name, and the serializer's assignments during reading go through these setters too. Option
' Strict Off allows implicit narrowing and late binding throughout the file, which lets callers
' use the Object-typed Item members without explicit casts.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Task definition in the bb_dorvetec_task namespace. Its child elements are read and written in
''' their Order sequence, and its scalar settings are XML attributes. RaisePropertyChanged comes
''' from CatalogBase, because this class declares no event of its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task")>  _
Public Class TaskSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Backing field for the first child element. Nothing leaves the element out when writing, and
    ''' an absent element leaves it Nothing after reading.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' A single field of type Object, so it can carry whichever descriptor the element name
    ''' selected. The setter does no type check.
    ''' </summary>
    Private itemField As Object
    
    Private helpKeyField As String
    
    Private shellTaskFilterField As CLRCatalogImplementation
    
    Private taskWizardInfoField As TaskWizardInfoType
    
    Private pervasiveSearchOptionsField As TaskPervasiveSearchOptions
    
    Private globalAddMenuOptionsField As TaskGlobalAddMenuOptions
    
    Private imageKeyField As String
    
    Private smallImageKeyField As String
    
    ''' <summary>
    ''' Guid is a value type, so this attribute has no unset state to omit and is written on every
    ''' serialization, even if it was never assigned.
    ''' </summary>
    Private functionalAreaIDField As System.Guid
    
    Private taskGroupField As String
    
    Private taskGroupImageKeyField As String
    
    ''' <summary>
    ''' An Integer with no DefaultValue, so the Sequence attribute is always written. If it was
    ''' never assigned, it is written as 0.
    ''' </summary>
    Private sequenceField As Integer
    
    ''' <summary>
    ''' The initializer matches the property's DefaultValue, so a fresh TaskSpec writes no
    ''' NameResourceKey attribute. A TaskSpec read from XML that lacks the attribute keeps this
    ''' initial value rather than Nothing.
    ''' </summary>
    Private nameResourceKeyField As String = ""
    
    Private descriptionResourceKeyField As String = ""
    
    Private taskGroupResourceKeyField As String = ""
    
    ''' <summary>
    ''' Starts as False to match DefaultValue(false), so the attribute appears in the XML only when
    ''' DisplayAsAction is True.
    ''' </summary>
    Private displayAsActionField As Boolean = false
    
    Private appendSeparatorField As Boolean = false
    
    ''' <summary>
    ''' Starts as True to match DefaultValue(true). For example, Visible = True writes nothing, and
    ''' Visible = False writes Visible="false".
    ''' </summary>
    Private visibleField As Boolean = true
    
    ''' <summary>
    ''' No DefaultValue and no initializer, so the Folder attribute is written only when a string
    ''' has been assigned.
    ''' </summary>
    Private folderField As String
    
    Private folderResourceKeyField As String = ""
    
    Private folderImageKeyField As String
    
    ''' <summary>
    ''' Like visibleField, it starts as True and is omitted from the XML until it is set to False.
    ''' </summary>
    Private isCustomizableField As Boolean = true
    
    Private folderTaskGroupField As String
    
    Private folderTaskGroupResourceKeyField As String = ""
    
    Private folderTaskGroupImageKeyField As String
    
    ''' <summary>
    ''' This is the first element in the sequence. Once any element member of a class carries Order,
    ''' XmlSerializer requires Order on every element member of that class, so a new element member
    ''' needs its own Order value or the type fails to serialize.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            ' Runs after the field assignment, so a handler that reads ResourceFile sees the new
            ' value. The event fires on every assignment, even when the value is unchanged.
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    ''' <summary>
    ''' The element name chooses the runtime type of Item, and the reverse when writing. Item
    ''' may hold only one of these ten descriptor types, or Nothing. Any other type makes
    ''' serialization throw. These elements live in bb_dorvetec_commontypes, not in the class's own
    ''' bb_dorvetec_task namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ShowAddDataForm", GetType(ShowAddDataFormActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(ShowDataFormActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("StartBusinessProcess", GetType(StartBusinessProcessAction), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ShowReport", GetType(ShowReportActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteCLRAction", GetType(ExecuteCLRActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("BrowseQueryResults", GetType(BrowseQueryResultsDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("RunBusinessProcess", GetType(RunBusinessProcessDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ShowPage", GetType(ShowPageActionDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("StartTaskWizard", GetType(StartTaskWizardDescriptor), Namespace:="bb_dorvetec_commontypes", Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Swaps the whole descriptor object. Handlers attached to the old descriptor's own
            ' PropertyChanged event stay on the old object and do not follow to the new one.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a child element after the Item choice, not as an attribute. A Nothing value omits
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
    ''' Uses the same CLRCatalogImplementation type that TaskStatusInfoType reads under the name
    ''' CLRTaskStatusInfo. Here the element name is ShellTaskFilter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ShellTaskFilter() As CLRCatalogImplementation
        Get
            Return Me.shellTaskFilterField
        End Get
        Set
            Me.shellTaskFilterField = value
            Me.RaisePropertyChanged("ShellTaskFilter")
        End Set
    End Property
    
    ''' <summary>
    ''' Leads to TaskWizardInfoType, which holds the wizard list, the status-info source and the
    ''' dependency list. A Nothing value omits the whole block.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property TaskWizardInfo() As TaskWizardInfoType
        Get
            Return Me.taskWizardInfoField
        End Get
        Set
            Me.taskWizardInfoField = value
            Me.RaisePropertyChanged("TaskWizardInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' Has the same Caption and CaptionResourceKey shape as GlobalAddMenuOptions, but it is a
    ''' distinct type, so an instance of one cannot be assigned to the other property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property PervasiveSearchOptions() As TaskPervasiveSearchOptions
        Get
            Return Me.pervasiveSearchOptionsField
        End Get
        Set
            Me.pervasiveSearchOptionsField = value
            Me.RaisePropertyChanged("PervasiveSearchOptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property GlobalAddMenuOptions() As TaskGlobalAddMenuOptions
        Get
            Return Me.globalAddMenuOptionsField
        End Get
        Set
            Me.globalAddMenuOptionsField = value
            Me.RaisePropertyChanged("GlobalAddMenuOptions")
        End Set
    End Property
    
    ''' <summary>
    ''' From here to the end of the class every member is an XML attribute. The position of an
    ''' attribute on the element carries no meaning, unlike the Order-numbered elements above.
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
    ''' This attribute is always present in the output because Guid cannot be Nothing. A reader that
    ''' relies on its absence will never see that case.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FunctionalAreaID() As System.Guid
        Get
            Return Me.functionalAreaIDField
        End Get
        Set
            Me.functionalAreaIDField = value
            Me.RaisePropertyChanged("FunctionalAreaID")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no DefaultValue, so it is written whenever it holds a string. TaskGroupImageKey and
    ''' TaskGroupResourceKey are independent attributes and are not derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskGroup() As String
        Get
            Return Me.taskGroupField
        End Get
        Set
            Me.taskGroupField = value
            Me.RaisePropertyChanged("TaskGroup")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskGroupImageKey() As String
        Get
            Return Me.taskGroupImageKeyField
        End Get
        Set
            Me.taskGroupImageKeyField = value
            Me.RaisePropertyChanged("TaskGroupImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute shares its name with TaskWizardType.Sequence but lives on a different element.
    ''' Nothing in this file orders tasks by it.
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
    
    ''' <summary>
    ''' Because of the DefaultValue, this attribute is left out of the XML while it still equals its
    ''' initializer. Any other value is written.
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
    
    ''' <summary>
    ''' Follows the same omission rule as NameResourceKey. Both properties start at the value their
    ''' DefaultValue names.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TaskGroupResourceKey() As String
        Get
            Return Me.taskGroupResourceKeyField
        End Get
        Set
            Me.taskGroupResourceKeyField = value
            Me.RaisePropertyChanged("TaskGroupResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' If the initializer were changed without also changing this DefaultValue, a fresh object
    ''' would start writing the attribute, because the serializer compares against DefaultValue and
    ''' not against the initializer.
    ''' </summary>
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
    ''' Written only when True. Reading XML without this attribute leaves the False from the
    ''' initializer.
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
    ''' Inverted compared with the two Booleans above: the default is True, so only the hidden state
    ''' reaches the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property Visible() As Boolean
        Get
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    ''' <summary>
    ''' Folder, FolderResourceKey and FolderImageKey are three separate attributes. Setting one does
    ''' not fill in the others.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Folder() As String
        Get
            Return Me.folderField
        End Get
        Set
            Me.folderField = value
            Me.RaisePropertyChanged("Folder")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while it equals its initial value, like the other resource-key attributes in this
    ''' class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FolderResourceKey() As String
        Get
            Return Me.folderResourceKeyField
        End Get
        Set
            Me.folderResourceKeyField = value
            Me.RaisePropertyChanged("FolderResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no initializer or DefaultValue, so it is Nothing until assigned and is omitted while it
    ''' stays Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    ''' Defaults to True on both the field and the attribute, so the XML records only a task that is
    ''' not customizable.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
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
    ''' This group of three attributes repeats the TaskGroup group, but at folder level. Each
    ''' attribute is serialized on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderTaskGroup() As String
        Get
            Return Me.folderTaskGroupField
        End Get
        Set
            Me.folderTaskGroupField = value
            Me.RaisePropertyChanged("FolderTaskGroup")
        End Set
    End Property
    
    ''' <summary>
    ''' The initializer and DefaultValue agree, so the attribute is absent until it is changed.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FolderTaskGroupResourceKey() As String
        Get
            Return Me.folderTaskGroupResourceKeyField
        End Get
        Set
            Me.folderTaskGroupResourceKeyField = value
            Me.RaisePropertyChanged("FolderTaskGroupResourceKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderTaskGroupImageKey() As String
        Get
            Return Me.folderTaskGroupImageKeyField
        End Get
        Set
            Me.folderTaskGroupImageKeyField = value
            Me.RaisePropertyChanged("FolderTaskGroupImageKey")
        End Set
    End Property
End Class

''' <summary>
''' Action descriptor in bb_dorvetec_commontypes. It is chosen in TaskSpec.Item by the element name
''' BrowseQueryResults. All four members are attributes, so the element has no child content.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BrowseQueryResultsDescriptor
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' PageID, TabID and QueryID are all Guids, so all three attributes are written on every
    ''' serialization whether or not they were set.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    ''' <summary>
    ''' The initializer matches the DefaultValue on QueryType, so a fresh descriptor writes no
    ''' QueryType attribute.
    ''' </summary>
    Private queryTypeField As QueryType = CustomEventManager.BBDorveTecWebSvc.QueryType.AdhocQuery
    
    Private queryIDField As System.Guid
    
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
    
    ''' <summary>
    ''' Written only when the value differs from AdhocQuery. Reading an element that lacks the
    ''' attribute leaves AdhocQuery from the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.QueryType.AdhocQuery)>  _
    Public Property QueryType() As QueryType
        Get
            Return Me.queryTypeField
        End Get
        Set
            Me.queryTypeField = value
            Me.RaisePropertyChanged("QueryType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryID() As System.Guid
        Get
            Return Me.queryIDField
        End Get
        Set
            Me.queryIDField = value
            Me.RaisePropertyChanged("QueryID")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared in this class rather than inherited, unlike TaskSpec. Each descriptor and helper
    ''' class below carries its own copy of this event and its raiser.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so derived classes can raise the event for their own properties. With no
    ''' subscribers attached, RaiseEvent does nothing, so setters are safe to call on a new object.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Action descriptor chosen in TaskSpec.Item by the element name RunBusinessProcess. It has three
''' Guid attributes and no child content, and every attribute is written each time because Guid
''' values cannot be omitted.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RunBusinessProcessDescriptor
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the BusinessProcessParameterSetID attribute. It is the only member here that is
    ''' not shared with BrowseQueryResultsDescriptor.
    ''' </summary>
    Private businessProcessParameterSetIDField As System.Guid
    
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BusinessProcessParameterSetID() As System.Guid
        Get
            Return Me.businessProcessParameterSetIDField
        End Get
        Set
            Me.businessProcessParameterSetIDField = value
            Me.RaisePropertyChanged("BusinessProcessParameterSetID")
        End Set
    End Property
    
    ''' <summary>
    ''' Same attribute name and type as BrowseQueryResultsDescriptor.PageID, but a separate member
    ''' on a separate class.
    ''' </summary>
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
    
    ''' <summary>
    ''' Same raiser pattern as in every other class of the file. Each setter calls it after storing
    ''' the value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Action descriptor chosen in TaskSpec.Item by the element name StartTaskWizard. TaskWizardID is
''' its only data and is always written.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class StartTaskWizardDescriptor
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private taskWizardIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskWizardID() As System.Guid
        Get
            Return Me.taskWizardIDField
        End Get
        Set
            Me.taskWizardIDField = value
            Me.RaisePropertyChanged("TaskWizardID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Groups a task's wizard list, status-info source and dependency list, always in that element
''' order, under TaskSpec.TaskWizardInfo. It uses the bb_dorvetec_task namespace, unlike the action
''' descriptors.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskWizardInfoType
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An array, not a collection. PropertyChanged fires only when the whole array is replaced, so
    ''' changing one entry in place raises nothing here.
    ''' </summary>
    Private taskWizardListField() As TaskWizardType
    
    Private taskStatusInfoField As TaskStatusInfoType
    
    Private taskDependencyListField() As TaskDependencyType
    
    ''' <summary>
    ''' Written as a TaskWizardList wrapper element with one TaskWizard child per entry. IsNullable
    ''' false skips Nothing entries instead of writing nil elements, and a Nothing array omits the
    ''' wrapper entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TaskWizard", IsNullable:=false)>  _
    Public Property TaskWizardList() As TaskWizardType()
        Get
            Return Me.taskWizardListField
        End Get
        Set
            Me.taskWizardListField = value
            Me.RaisePropertyChanged("TaskWizardList")
        End Set
    End Property
    
    ''' <summary>
    ''' Sits between the two lists because of its Order value. A Nothing value omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property TaskStatusInfo() As TaskStatusInfoType
        Get
            Return Me.taskStatusInfoField
        End Get
        Set
            Me.taskStatusInfoField = value
            Me.RaisePropertyChanged("TaskStatusInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same wrapper rules as TaskWizardList: a Dependency element per entry, with
    ''' Nothing entries skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Dependency", IsNullable:=false)>  _
    Public Property TaskDependencyList() As TaskDependencyType()
        Get
            Return Me.taskDependencyListField
        End Get
        Set
            Me.taskDependencyListField = value
            Me.RaisePropertyChanged("TaskDependencyList")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One TaskWizard entry. Both ID and Sequence are value types, so both attributes are always
''' written. The serializer keeps array order, and Sequence is just another attribute that is not
''' used to reorder entries.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskWizardType
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the ID attribute. Each entry carries its own Guid, with no check for duplicates
    ''' across the list.
    ''' </summary>
    Private idField As System.Guid
    
    Private sequenceField As Integer
    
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
''' A choice between two status sources: the element name CLRTaskStatusInfo maps to
''' CLRCatalogImplementation, and SPTaskStatusInfo maps to SPCatalogImplementation. Neither element
''' names a Namespace, so both take this type's bb_dorvetec_task namespace.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskStatusInfoType
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemField As Object
    
    ''' <summary>
    ''' Holds an instance of one of the two listed types, or Nothing, which omits the element.
    ''' Assigning any other type passes through the setter but makes serialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRTaskStatusInfo", GetType(CLRCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SPTaskStatusInfo", GetType(SPCatalogImplementation), Order:=0)>  _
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
''' One Dependency entry of TaskWizardInfoType.TaskDependencyList, naming another task through its
''' TaskID attribute. The attribute is always written.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskDependencyType
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private taskIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskID() As System.Guid
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Caption text and a CaptionResourceKey for TaskSpec.PervasiveSearchOptions. Caption has no
''' default and is omitted while it is Nothing, and CaptionResourceKey is omitted while it equals
''' its initial value.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskPervasiveSearchOptions
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private captionField As String
    
    ''' <summary>
    ''' Initialized to match the DefaultValue on CaptionResourceKey, which keeps the attribute out
    ''' of the XML until it is changed.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has the same two attributes and the same defaults as TaskPervasiveSearchOptions, but it is a
''' separate type reached through TaskSpec.GlobalAddMenuOptions.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_task"),  _
 System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class TaskGlobalAddMenuOptions
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private captionField As String
    
    ''' <summary>
    ''' Starts at the value named by its DefaultValue, so a new object writes only Caption, and
    ''' writes that only if Caption was set.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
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
    ''' Raised by both setters after the store, with the property name as the only argument.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
