' Defines reply and row types that XmlSerializer maps to and from XML in one service namespace.
' Each type keeps its data in private fields behind properties whose setters raise PropertyChanged
' on every assignment, so bound UI can refresh. The larger replies nest the smaller ones:
' PageDefinitionGetMetaDataReply holds a PageDefinitionFormWebShellInfo whose FormList carries
' DataFormWebUIEnabledInfo items, a NotificationListForRecordReply whose list carries
' NotificationInformation items, and an array of UserPageHistoryItem.
' QueryViewGetLookUpValuesReply and PageDefinitionGetListByRecordTypeReply each wrap an array of
' their own row type. Element members carry explicit Order values that fix their sequence in the
' XML, and DefaultValue markers let the serializer skip values equal to their defaults. No member
' does more than store a value and announce its name, so the types share no state and need no call
' order.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Diagnostics
Imports System.ServiceModel



''' <summary>
''' Carries a query view metadata reply as five child elements in Order 0 to 4. XmlType puts the
''' type in the service namespace, so the element names and namespace must match what the other end
''' sends. DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewGetMetaDataReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds ID, which is Guid.Empty on a new instance until a setter or the deserializer assigns
    ''' it. Because XmlSerializer requires an Order on every element member once any member has one,
    ''' any element member added to this class needs its own Order, or serialization throws
    ''' InvalidOperationException.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Serialized as the second child element (Order 1), using QueryView's own XML mapping.
    ''' </summary>
    Private queryViewField As QueryView
    
    ''' <summary>
    ''' A null string here leaves the ObjectName element out of the written XML.
    ''' </summary>
    Private objectNameField As String
    
    Private outputDefinitionField As QueryViewOutput
    
    Private subgroupField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' The event is raised after the field is stored, so a handler that reads ID back sees
            ' the new value. It fires on every assignment, even when the value is unchanged, and
            ' runs synchronously on the caller's thread before the setter returns.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property QueryView() As QueryView
        Get
            Return Me.queryViewField
        End Get
        Set
            Me.queryViewField = value
            Me.RaisePropertyChanged("QueryView")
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Subgroup() As String
        Get
            Return Me.subgroupField
        End Get
        Set
            Me.subgroupField = value
            Me.RaisePropertyChanged("Subgroup")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only through RaisePropertyChanged. When nothing has subscribed, RaiseEvent does
    ''' nothing, so the setters cost little when no binding is attached.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in the class calls this. The string passed must match the property name exactly
    ''' for bindings to react. Because it is Protected, a subclass can also raise it for properties
    ''' of its own.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewFieldLookupOutputRow
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Name and ID are both XmlAttribute members, so a row is written as an empty element carrying
    ''' two attributes, such as &lt;r Name="x" ID="y"/&gt; inside a lookup reply. An attribute whose
    ''' string is Nothing is left out.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' ID is a String here, unlike the Guid IDs in the other types, so any attribute text reads
    ''' back unchanged without Guid parsing.
    ''' </summary>
    Private idField As String
    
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
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' The raised name "ID" matches the property name exactly, which bindings that filter
            ' by name depend on.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewGetLookUpValuesReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the array reference itself, not a copy. Changing an element inside the array later
    ''' raises no event, because only assigning Values runs the setter.
    ''' </summary>
    Private valuesField() As QueryViewFieldLookupOutputRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("r"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Values() As QueryViewFieldLookupOutputRow()
        Get
            ' Returns the same array the caller or deserializer stored, so changes made by the
            ' caller are visible here.
            Return Me.valuesField
        End Get
        Set
            ' Serialized as a Values wrapper element with one "r" child per row, for example
            ' <Values><r Name="A" ID="1"/><r Name="B" ID="2"/></Values>. When the array is
            ' Nothing, no Values element is written.
            Me.valuesField = value
            Me.RaisePropertyChanged("Values")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataFormWebUIEnabledInfo
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts at 0, the same value as the DefaultValue(0) marker, so an untouched instance omits
    ''' the attribute. When the attribute is missing on read, the field stays 0. For example, e = 0
    ''' is written as &lt;f id="..."/&gt;, while e = 3 is written as &lt;f e="3" id="..."/&gt;.
    ''' </summary>
    Private eField As Integer = 0
    
    ''' <summary>
    ''' Has no DefaultValue marker, so the id attribute is always written, including when the field
    ''' still holds Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property e() As Integer
        Get
            Return Me.eField
        End Get
        Set
            Me.eField = value
            ' The lowercase name "e" matches the property name. If the property is renamed, this
            ' string must change with it, or bindings will miss the update.
            Me.RaisePropertyChanged("e")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property id() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Raised as "id" in lowercase, matching this type's property and not the "ID" spelling
            ' used by the other types.
            Me.RaisePropertyChanged("id")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PageDefinitionFormWebShellInfo
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a FormList wrapper with one "f" element per item, for example
    ''' &lt;FormList&gt;&lt;f e="1" id="..."/&gt;&lt;f id="..."/&gt;&lt;/FormList&gt;. When the
    ''' array is Nothing, FormList is left out.
    ''' </summary>
    Private formListField() As DataFormWebUIEnabledInfo
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FormList() As DataFormWebUIEnabledInfo()
        Get
            Return Me.formListField
        End Get
        Set
            Me.formListField = value
            ' Replacing the whole array raises "FormList" once. Editing an item's e or id raises
            ' that item's own event instead, not this one.
            Me.RaisePropertyChanged("FormList")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PageDefinitionGetMetaDataReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' PageData through FormWebShellInfo are the ten child elements, in Order 0 to 9. PageName
    ''' onward are attributes on the reply element, and they take no Order because XML attributes
    ''' are unordered.
    ''' </summary>
    Private pageDataField As DataFormItem
    
    Private headerField As PageHeader
    
    ''' <summary>
    ''' Serialized as the third child element, using SectionType's own XML mapping.
    ''' </summary>
    Private summarySectionField As SectionType
    
    ''' <summary>
    ''' Written as a Tabs wrapper whose items are "t" elements. With three tabs the XML reads
    ''' &lt;Tabs&gt;&lt;t/&gt;&lt;t/&gt;&lt;t/&gt;&lt;/Tabs&gt;, and each item's contents depend on
    ''' PageTab's mapping.
    ''' </summary>
    Private tabsField() As PageTab
    
    ''' <summary>
    ''' Items use the element name "grp" inside a PageActionGroups wrapper at Order 4.
    ''' </summary>
    Private pageActionGroupsField() As PageActionGroup
    
    ''' <summary>
    ''' Items use "h" inside a History wrapper. Each UserPageHistoryItem writes its values as
    ''' attributes on that "h" element.
    ''' </summary>
    Private historyField() As UserPageHistoryItem
    
    Private navigationTreeField As PageNavigationTree
    
    ''' <summary>
    ''' Items use "dps" inside a DockedSections wrapper at Order 7.
    ''' </summary>
    Private dockedSectionsField() As DockedPageSection
    
    ''' <summary>
    ''' The property name and the inner array name are both Notifications, so the XML nests as
    ''' &lt;Notifications&gt;&lt;Notifications&gt;&lt;n&gt;...&lt;/n&gt;&lt;/Notifications&gt;&lt;/Notifications&gt;.
    ''' </summary>
    Private notificationsField As NotificationListForRecordReply
    
    ''' <summary>
    ''' Serialized at Order 9 as the last child element. Its FormList holds the per-form items.
    ''' </summary>
    Private formWebShellInfoField As PageDefinitionFormWebShellInfo
    
    ''' <summary>
    ''' Has no DefaultValue marker, so the attribute is written whenever the string is not Nothing.
    ''' </summary>
    Private pageNameField As String
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' A Long attribute with no DefaultValue, so it is always written as integer text, with 0
    ''' written for a new instance.
    ''' </summary>
    Private catalogTimeStampField As Long
    
    ''' <summary>
    ''' Initialized to the same value as DefaultValue(""), so an untouched reply omits HelpKey. If
    ''' either the initializer or the marker changes alone, fresh instances will start writing the
    ''' attribute.
    ''' </summary>
    Private helpKeyField As String = ""
    
    ''' <summary>
    ''' Always written as an attribute, because Guid has no DefaultValue marker here.
    ''' </summary>
    Private expressionDataFormIDField As System.Guid
    
    ''' <summary>
    ''' Always written as "true" or "false", because it has no DefaultValue marker, unlike
    ''' HideExplorerBar.
    ''' </summary>
    Private isCustomizableField As Boolean
    
    ''' <summary>
    ''' Initialized to false to match DefaultValue(false), so the attribute appears only when the
    ''' value is True. A missing attribute on read leaves it False.
    ''' </summary>
    Private hideExplorerBarField As Boolean = false
    
    ''' <summary>
    ''' Written as an attribute only when the string is not Nothing.
    ''' </summary>
    Private uINameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PageData() As DataFormItem
        Get
            Return Me.pageDataField
        End Get
        Set
            Me.pageDataField = value
            Me.RaisePropertyChanged("PageData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Header() As PageHeader
        Get
            Return Me.headerField
        End Get
        Set
            Me.headerField = value
            Me.RaisePropertyChanged("Header")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SummarySection() As SectionType
        Get
            Return Me.summarySectionField
        End Get
        Set
            Me.summarySectionField = value
            Me.RaisePropertyChanged("SummarySection")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("t"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property Tabs() As PageTab()
        Get
            Return Me.tabsField
        End Get
        Set
            Me.tabsField = value
            ' Assigning a new Tabs array raises "Tabs" once. Resizing or editing the existing
            ' array raises nothing, because the setter never runs.
            Me.RaisePropertyChanged("Tabs")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("grp"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property PageActionGroups() As PageActionGroup()
        Get
            Return Me.pageActionGroupsField
        End Get
        Set
            Me.pageActionGroupsField = value
            Me.RaisePropertyChanged("PageActionGroups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("h")>  _
    Public Property History() As UserPageHistoryItem()
        Get
            Return Me.historyField
        End Get
        Set
            Me.historyField = value
            Me.RaisePropertyChanged("History")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property NavigationTree() As PageNavigationTree
        Get
            Return Me.navigationTreeField
        End Get
        Set
            Me.navigationTreeField = value
            Me.RaisePropertyChanged("NavigationTree")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("dps")>  _
    Public Property DockedSections() As DockedPageSection()
        Get
            Return Me.dockedSectionsField
        End Get
        Set
            Me.dockedSectionsField = value
            Me.RaisePropertyChanged("DockedSections")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property Notifications() As NotificationListForRecordReply
        Get
            Return Me.notificationsField
        End Get
        Set
            Me.notificationsField = value
            Me.RaisePropertyChanged("Notifications")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property FormWebShellInfo() As PageDefinitionFormWebShellInfo
        Get
            Return Me.formWebShellInfoField
        End Get
        Set
            Me.formWebShellInfoField = value
            Me.RaisePropertyChanged("FormWebShellInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageName() As String
        Get
            Return Me.pageNameField
        End Get
        Set
            Me.pageNameField = value
            Me.RaisePropertyChanged("PageName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CatalogTimeStamp() As Long
        Get
            Return Me.catalogTimeStampField
        End Get
        Set
            Me.catalogTimeStampField = value
            ' The change is announced even when the same time stamp is assigned again, so handlers
            ' should not assume that the value differs.
            Me.RaisePropertyChanged("CatalogTimeStamp")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExpressionDataFormID() As System.Guid
        Get
            Return Me.expressionDataFormIDField
        End Get
        Set
            Me.expressionDataFormIDField = value
            Me.RaisePropertyChanged("ExpressionDataFormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            ' Raised for both True and False assignments. Handlers that care only about a real
            ' change must compare with their own earlier value.
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideExplorerBar() As Boolean
        Get
            Return Me.hideExplorerBarField
        End Get
        Set
            Me.hideExplorerBarField = value
            Me.RaisePropertyChanged("HideExplorerBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UIName() As String
        Get
            Return Me.uINameField
        End Get
        Set
            Me.uINameField = value
            Me.RaisePropertyChanged("UIName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Each setter above passes its own property name, so a single handler can tell which of
        ' the sixteen properties changed from e.PropertyName.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UserPageHistoryItem
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every member of a history item is an XmlAttribute, so the whole item serializes as a single
    ''' "h" element carrying its values as attributes.
    ''' </summary>
    Private nameField As String
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' Initialized to the same value as DefaultValue(""), so a new item omits ContextRecordID until
    ''' it is given different text.
    ''' </summary>
    Private contextRecordIDField As String = ""
    
    ''' <summary>
    ''' Written as an xs:dateTime attribute with no DefaultValue. A new item holds Date.MinValue,
    ''' and that value is written as well.
    ''' </summary>
    Private dateAddedField As Date
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DateAdded() As Date
        Get
            Return Me.dateAddedField
        End Get
        Set
            Me.dateAddedField = value
            ' The event follows the store, so a handler reading DateAdded sees the assigned value.
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class NotificationListForRecordReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Items use the element name "n". When the array is Nothing, the inner Notifications wrapper
    ''' is left out, and only the outer element from the parent reply remains.
    ''' </summary>
    Private notificationsField() As NotificationInformation
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Property Notifications() As NotificationInformation()
        Get
            Return Me.notificationsField
        End Get
        Set
            Me.notificationsField = value
            ' Only assigning a new array raises "Notifications". Replacing an element in place
            ' raises no event.
            Me.RaisePropertyChanged("Notifications")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class NotificationInformation
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the row types, this type writes all seven members as child elements in Order 0 to 6,
    ''' so each value becomes a nested element inside "n" rather than an attribute.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    Private messageField As String
    
    ''' <summary>
    ''' A Boolean element with no DefaultValue, so it is always written as true or false.
    ''' </summary>
    Private displayNotificationWindowField As Boolean
    
    ''' <summary>
    ''' Serialized at Order 4, using NotificationType's own XML mapping.
    ''' </summary>
    Private typeField As NotificationType
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' RecordID is a String, so record identifiers of any text form round-trip as written.
    ''' </summary>
    Private recordIDField As String
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
            Me.RaisePropertyChanged("Message")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DisplayNotificationWindow() As Boolean
        Get
            Return Me.displayNotificationWindowField
        End Get
        Set
            Me.displayNotificationWindowField = value
            Me.RaisePropertyChanged("DisplayNotificationWindow")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Type() As NotificationType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            ' The raised name "Type" is the property name, which is distinct from the field name
            ' typeField.
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property RecordID() As String
        Get
            Return Me.recordIDField
        End Get
        Set
            Me.recordIDField = value
            Me.RaisePropertyChanged("RecordID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PageDefinitionGetListByRecordTypeResultRow
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID and Name are attributes, so a result row is written as &lt;r ID="..." Name="..."/&gt;. ID
    ''' is always written, while Name is left out when it is Nothing.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' The event is raised after Name is stored, so a handler sees the new value when it
            ' reads the property back.
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PageDefinitionGetListByRecordTypeReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as a Rows wrapper with one "r" element per row at Order 0. When the array is
    ''' Nothing, no Rows element is written.
    ''' </summary>
    Private rowsField() As PageDefinitionGetListByRecordTypeResultRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("r"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Rows() As PageDefinitionGetListByRecordTypeResultRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            ' Raised once per assignment of the array, not once per row it contains.
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
