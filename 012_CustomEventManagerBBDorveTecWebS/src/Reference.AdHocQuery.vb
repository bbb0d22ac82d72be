' These classes are the XML message shapes for a web service's ad hoc query calls. They cover
' reply wrappers that carry an ID, a settings flag or a full query definition, together with the
' query definition itself and its sort, ID-set and role-permission parts. Each property setter
' stores into its private backing field and then raises PropertyChanged with the property's own
' name. Listeners therefore see every assignment, including those XmlSerializer makes through the
' public setters while it reads a reply. Order values fix the sequence of child elements, scalar
' metadata is written as XML attributes, and DefaultValue attributes let the serializer leave out
' values equal to the stated default.
Option Strict On
Option Explicit On



''' <summary>
''' Reply carrying a single boolean setting. It has no DefaultValue, so the IncludeBlanksDefault
''' element is written whether it is True or False. If the element is absent when a reply is read,
''' the field keeps its initial False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetSettingsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private includeBlanksDefaultField As Boolean
    
    ''' <summary>
    ''' The setter raises PropertyChanged on every assignment, even when the new value equals the
    ''' old one. Code that subscribes and reacts by setting the property again will therefore loop.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IncludeBlanksDefault() As Boolean
        Get
            Return Me.includeBlanksDefaultField
        End Get
        Set
            Me.includeBlanksDefaultField = value
            Me.RaisePropertyChanged("IncludeBlanksDefault")
        End Set
    End Property
    
    ''' <summary>
    ''' Subscribers receive the instance as sender and the property name as PropertyName. No
    ''' subscription is needed for the class to work.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raising an event with no handlers attached does nothing in VB, so setters are safe to call
    ''' before anyone subscribes. The method is Protected, so a derived class can announce changes
    ''' to the names used here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply carrying one Guid looked up by name. If the ID element is missing when the reply is read,
''' the property stays Guid.Empty, so callers cannot tell "not found" apart from "not sent" by this
''' value alone.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetIDByNameReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' No DefaultValue is given, so the element is always written, including Guid.Empty.
    ''' </summary>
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
''' Reply pairing a query definition with the tree nodes that definition refers to. It has the same
''' shape as the Report and DataList replies further down, and the three differ only by XML type
''' name. Consumers read AdHocQuery first (Order 0) and then the node list (Order 1).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetDefinitionForSmartQueryReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private adHocQueryField As AdHocQuery
    
    ''' <summary>
    ''' Stays Nothing until it is set or read from XML. When the wrapper element is missing from a
    ''' reply, the array is not created, so callers must check for Nothing before indexing.
    ''' </summary>
    Private adHocQueryNodesUsedField() As QueryViewTreeNode
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQuery() As AdHocQuery
        Get
            Return Me.adHocQueryField
        End Get
        Set
            Me.adHocQueryField = value
            Me.RaisePropertyChanged("AdHocQuery")
        End Set
    End Property
    
    ''' <summary>
    ''' No XmlArrayItem name is given, so each node is written as an element named after its type
    ''' inside an AdHocQueryNodesUsed wrapper. A Nothing array omits the wrapper, while an empty
    ''' array writes it with no children.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property AdHocQueryNodesUsed() As QueryViewTreeNode()
        Get
            Return Me.adHocQueryNodesUsedField
        End Get
        Set
            Me.adHocQueryNodesUsedField = value
            Me.RaisePropertyChanged("AdHocQueryNodesUsed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The full query definition. Structured parts (view, descriptions, field lists, ID-set info, role
''' lists, nullable flags) are child elements in Order 0 to 10. Identity and audit metadata are XML
''' attributes, whose order on the element the Order values do not control. Only OthersCanModify has
''' a non-default initial value; every other field starts at its type's default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuery
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private queryViewField As QueryView
    
    Private descriptionField As String
    
    ''' <summary>
    ''' The four field lists and the two role lists all start as Nothing rather than empty arrays,
    ''' so callers must test for Nothing before looping.
    ''' </summary>
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private iDSetInfoField As AdHocQueryIDSetInfo
    
    Private permissionedRunRolesField() As AdHocQueryPermissionedRole
    
    Private permissionedEditRolesField() As AdHocQueryPermissionedRole
    
    ''' <summary>
    ''' Nullable so that "not specified" can be told apart from True and False. Mobilize and
    ''' IsFavorite are the only tri-state flags in this class.
    ''' </summary>
    Private mobilizeField As System.Nullable(Of Boolean)
    
    Private isFavoriteField As System.Nullable(Of Boolean)
    
    Private suppressDuplicateRowsField As Boolean
    
    Private changedByCultureField As String
    
    Private folderIDField As System.Guid
    
    Private ownerIDField As System.Guid
    
    ''' <summary>
    ''' Initialised to True to match its DefaultValue(true). A query read from XML without this
    ''' attribute therefore reports True, and a True value is not written out.
    ''' </summary>
    Private othersCanModifyField As Boolean = True
    
    Private runSecurityLevelField As AdHocQuerySecurityLevel
    
    Private recordTypeField As String
    
    Private idField As System.Guid
    
    Private categoryIDField As System.Guid
    
    Private editSecurityLevelField As AdHocQuerySecurityLevel
    
    Private defaultDataFormIDField As System.Guid
    
    Private dateAddedField As Date
    
    Private changedByUserNameField As String
    
    Private siteIDField As System.Guid
    
    Private nameField As String
    
    Private dateChangedField As Date
    
    Private changedByIDField As System.Guid
    
    Private hasMissingViewFieldsField As Boolean
    
    Private ownerField As String
    
    Private addedByIDField As System.Guid
    
    Private addedByUserNameField As String
    
    Private hasIDSetField As Boolean
    
    ''' <summary>
    ''' The view is the first child element. If it is absent, the property stays Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property QueryView() As QueryView
        Get
            Return Me.queryViewField
        End Get
        Set
            Me.queryViewField = value
            Me.RaisePropertyChanged("QueryView")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue("") means an empty string is not written. Because the field starts as Nothing,
    ''' a description that was never sent reads back as Nothing rather than "".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1), _
     System.ComponentModel.DefaultValueAttribute("")> _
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
    ''' Items are written as short &lt;f&gt; elements inside a &lt;SelectFields&gt; wrapper. For
    ''' example, two fields give &lt;SelectFields&gt;&lt;f/&gt;&lt;f/&gt;&lt;/SelectFields&gt;, with
    ''' each f's content coming from its own type. FilterFields, SortFields and GroupFilterFields
    ''' below use the same "f" item name, so only the wrapper name tells the lists apart.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2), _
     System.Xml.Serialization.XmlArrayItemAttribute("f")> _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 3 places filters after the select list. Changing any Order value changes the expected
    ''' element sequence, and replies from the service may then no longer read correctly.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property IDSetInfo() As AdHocQueryIDSetInfo
        Get
            Return Me.iDSetInfoField
        End Get
        Set
            Me.iDSetInfoField = value
            Me.RaisePropertyChanged("IDSetInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' Role entries are written as &lt;r&gt; items. The run and edit lists share that item name and
    ''' differ only by their wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property PermissionedRunRoles() As AdHocQueryPermissionedRole()
        Get
            Return Me.permissionedRunRolesField
        End Get
        Set
            Me.permissionedRunRolesField = value
            Me.RaisePropertyChanged("PermissionedRunRoles")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=8),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property PermissionedEditRoles() As AdHocQueryPermissionedRole()
        Get
            Return Me.permissionedEditRolesField
        End Get
        Set
            Me.permissionedEditRolesField = value
            Me.RaisePropertyChanged("PermissionedEditRoles")
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing value appear as an empty element marked xsi:nil="true"
    ''' instead of being omitted. A nil element reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
    Public Property Mobilize() As System.Nullable(Of Boolean)
        Get
            Return Me.mobilizeField
        End Get
        Set
            Me.mobilizeField = value
            Me.RaisePropertyChanged("Mobilize")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
    Public Property IsFavorite() As System.Nullable(Of Boolean)
        Get
            Return Me.isFavoriteField
        End Get
        Set
            Me.isFavoriteField = value
            Me.RaisePropertyChanged("IsFavorite")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute only when True, because False equals the DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ChangedByCulture() As String
        Get
            Return Me.changedByCultureField
        End Get
        Set
            Me.changedByCultureField = value
            Me.RaisePropertyChanged("ChangedByCulture")
        End Set
    End Property
    
    ''' <summary>
    ''' The Guid attributes that have no DefaultValue (FolderID, OwnerID, ID, CategoryID,
    ''' DefaultDataFormID, SiteID, ChangedByID, AddedByID) are always written, with Guid.Empty when
    ''' unset.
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OwnerID() As System.Guid
        Get
            Return Me.ownerIDField
        End Get
        Set
            Me.ownerIDField = value
            Me.RaisePropertyChanged("OwnerID")
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check ownership. It only stores the flag and notifies listeners.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property OthersCanModify() As Boolean
        Get
            Return Me.othersCanModifyField
        End Get
        Set
            Me.othersCanModifyField = value
            Me.RaisePropertyChanged("OthersCanModify")
        End Set
    End Property
    
    ''' <summary>
    ''' A value equal to the Private member is left out when written. When reading, a missing
    ''' attribute leaves the field at the enum's default value. EditSecurityLevel below follows the
    ''' same rule.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(AdHocQuerySecurityLevel.[Private])>  _
    Public Property RunSecurityLevel() As AdHocQuerySecurityLevel
        Get
            Return Me.runSecurityLevelField
        End Get
        Set
            Me.runSecurityLevelField = value
            Me.RaisePropertyChanged("RunSecurityLevel")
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
    Public Property CategoryID() As System.Guid
        Get
            Return Me.categoryIDField
        End Get
        Set
            Me.categoryIDField = value
            Me.RaisePropertyChanged("CategoryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(AdHocQuerySecurityLevel.[Private])>  _
    Public Property EditSecurityLevel() As AdHocQuerySecurityLevel
        Get
            Return Me.editSecurityLevelField
        End Get
        Set
            Me.editSecurityLevelField = value
            Me.RaisePropertyChanged("EditSecurityLevel")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultDataFormID() As System.Guid
        Get
            Return Me.defaultDataFormIDField
        End Get
        Set
            Me.defaultDataFormIDField = value
            Me.RaisePropertyChanged("DefaultDataFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValue equals Date.MinValue, which is also the initial value of the field. An
    ''' unset date is therefore not written, and a missing attribute reads back as Date.MinValue.
    ''' DateChanged follows the same pattern.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
    Public Property DateAdded() As Date
        Get
            Return Me.dateAddedField
        End Get
        Set
            Me.dateAddedField = value
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ChangedByUserName() As String
        Get
            Return Me.changedByUserNameField
        End Get
        Set
            Me.changedByUserNameField = value
            Me.RaisePropertyChanged("ChangedByUserName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SiteID() As System.Guid
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty name is left out when writing. A name never sent stays Nothing because the field
    ''' has no initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
    Public Property DateChanged() As Date
        Get
            Return Me.dateChangedField
        End Get
        Set
            Me.dateChangedField = value
            Me.RaisePropertyChanged("DateChanged")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChangedByID() As System.Guid
        Get
            Return Me.changedByIDField
        End Get
        Set
            Me.changedByIDField = value
            Me.RaisePropertyChanged("ChangedByID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasMissingViewFields() As Boolean
        Get
            Return Me.hasMissingViewFieldsField
        End Get
        Set
            Me.hasMissingViewFieldsField = value
            Me.RaisePropertyChanged("HasMissingViewFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
            Me.RaisePropertyChanged("Owner")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddedByID() As System.Guid
        Get
            Return Me.addedByIDField
        End Get
        Set
            Me.addedByIDField = value
            Me.RaisePropertyChanged("AddedByID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AddedByUserName() As String
        Get
            Return Me.addedByUserNameField
        End Get
        Set
            Me.addedByUserNameField = value
            Me.RaisePropertyChanged("AddedByUserName")
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as an attribute separate from the IDSetInfo element. Nothing here keeps the two
    ''' consistent; each is set on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasIDSet() As Boolean
        Get
            Return Me.hasIDSetField
        End Get
        Set
            Me.hasIDSetField = value
            Me.RaisePropertyChanged("HasIDSet")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised once per setter call, with the name of the property just assigned.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The new PropertyChangedEventArgs is built on each call, even when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One sort entry. Each property is an XML attribute on an &lt;f&gt; item of AdHocQuery.SortFields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQuerySortField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both names start as "" to match their DefaultValue(""). An entry read without these
    ''' attributes reports "" rather than Nothing, and "" is never written out.
    ''' </summary>
    Private aliasNameField As String = ""
    
    Private fieldNameField As String = ""
    
    ''' <summary>
    ''' Starts at Ascending to match its DefaultValue. An unset or ascending entry is written with
    ''' no SortOrder attribute, and reading it back restores Ascending.
    ''' </summary>
    Private sortOrderField As SortOrder = SortOrder.Ascending
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
            Me.RaisePropertyChanged("FieldName")
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its enum type. Inside this class, SortOrder.Ascending in
    ''' the attribute still resolves to the enum member.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(SortOrder.Ascending)>  _
    Public Property SortOrder() As SortOrder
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

''' <summary>
''' Details of the ID set attached to a query. Every property is a child element in Order 0 to 4.
''' Each field initializer matches its DefaultValue, so an all-default instance writes only the
''' IDSetID element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryIDSetInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDSetIDField As System.Guid
    
    Private isStaticField As Boolean = False
    
    ''' <summary>
    ''' Starts at -1, matching DefaultValue(-1). A value of -1 is not written, and a missing NumRows
    ''' element reads back as -1 rather than 0.
    ''' </summary>
    Private numRowsField As Integer = -1
    
    Private useInQueryDesignerField As Boolean = False
    
    Private isInUseByAdHocQueryField As Boolean = False
    
    ''' <summary>
    ''' No DefaultValue, so the Guid is always written, including Guid.Empty.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDSetID() As System.Guid
        Get
            Return Me.iDSetIDField
        End Get
        Set
            Me.iDSetIDField = value
            Me.RaisePropertyChanged("IDSetID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsStatic() As Boolean
        Get
            Return Me.isStaticField
        End Get
        Set
            Me.isStaticField = value
            Me.RaisePropertyChanged("IsStatic")
        End Set
    End Property
    
    ''' <summary>
    ''' Any other integer, 0 included, is written out. Only -1 is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property NumRows() As Integer
        Get
            Return Me.numRowsField
        End Get
        Set
            Me.numRowsField = value
            Me.RaisePropertyChanged("NumRows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseInQueryDesigner() As Boolean
        Get
            Return Me.useInQueryDesignerField
        End Get
        Set
            Me.useInQueryDesignerField = value
            Me.RaisePropertyChanged("UseInQueryDesigner")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsInUseByAdHocQuery() As Boolean
        Get
            Return Me.isInUseByAdHocQueryField
        End Get
        Set
            Me.isInUseByAdHocQueryField = value
            Me.RaisePropertyChanged("IsInUseByAdHocQuery")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One role entry for AdHocQuery's run or edit role lists, written as an &lt;r&gt; item with two
''' attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryPermissionedRole
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private systemRoleIDField As System.Guid
    
    Private grantOrDenyField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SystemRoleID() As System.Guid
        Get
            Return Me.systemRoleIDField
        End Get
        Set
            Me.systemRoleIDField = value
            Me.RaisePropertyChanged("SystemRoleID")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no DefaultValue, so both True and False are written. A missing attribute reads back as
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GrantOrDeny() As Boolean
        Get
            Return Me.grantOrDenyField
        End Get
        Set
            Me.grantOrDenyField = value
            Me.RaisePropertyChanged("GrantOrDeny")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same shape and rules as the smart-query reply above. The node list uses the same default item
''' naming, and the array is Nothing when its wrapper is missing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetDefinitionForReportReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private adHocQueryField As AdHocQuery
    
    Private adHocQueryNodesUsedField() As QueryViewTreeNode
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQuery() As AdHocQuery
        Get
            Return Me.adHocQueryField
        End Get
        Set
            Me.adHocQueryField = value
            Me.RaisePropertyChanged("AdHocQuery")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 keeps the node list after the AdHocQuery element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property AdHocQueryNodesUsed() As QueryViewTreeNode()
        Get
            Return Me.adHocQueryNodesUsedField
        End Get
        Set
            Me.adHocQueryNodesUsedField = value
            Me.RaisePropertyChanged("AdHocQueryNodesUsed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same shape as the other two definition replies, under its own XML type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGetDefinitionForDataListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private adHocQueryField As AdHocQuery
    
    Private adHocQueryNodesUsedField() As QueryViewTreeNode
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQuery() As AdHocQuery
        Get
            Return Me.adHocQueryField
        End Get
        Set
            Me.adHocQueryField = value
            Me.RaisePropertyChanged("AdHocQuery")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property AdHocQueryNodesUsed() As QueryViewTreeNode()
        Get
            Return Me.adHocQueryNodesUsedField
        End Get
        Set
            Me.adHocQueryNodesUsedField = value
            Me.RaisePropertyChanged("AdHocQueryNodesUsed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter in this class calls this method after storing the value, so handlers always
    ''' observe the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
