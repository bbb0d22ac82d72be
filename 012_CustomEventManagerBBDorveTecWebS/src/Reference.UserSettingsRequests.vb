
' Defines the request messages for query, user-setting, shell, batch and smart-field operations,
' each a ServiceRequest subclass whose wire form is governed by XmlSerializer attributes in the
' namespace given by XmlType. Every property has one private backing field; its setter stores the
' value and then calls RaisePropertyChanged with the property's own name, so code building a
' request gets one change notice per assignment. Members marked XmlAttribute are written on the
' request element itself, while members marked XmlElement become child elements in their Order
' sequence. Every field initialized to True, False or an empty string carries a matching
' DefaultValue, so that value is left off the wire and restored from the initializer when read
' back. Classes with an empty body here carry no request-specific values of their own.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryGetDefinitionForSmartQueryRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Written as an XML attribute because its property carries XmlAttribute; Guid is a value type,
    ''' so the attribute is present on every request even if the caller never assigns it.
    ''' </summary>
    Private smartQueryIDField As System.Guid
    
    ''' <summary>
    ''' Starts True to match DefaultValue(true) on LoadQueryNodesUsed: XmlSerializer omits the
    ''' attribute while the value is True, and a reader that finds it missing keeps this
    ''' initializer, so True round-trips without being sent. Changing the initializer without the
    ''' DefaultValue, or the reverse, would make an omitted attribute read back as the wrong value.
    ''' </summary>
    Private loadQueryNodesUsedField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryID() As System.Guid
        Get
            ' Returns the stored Guid unchanged; nothing here checks it against any range or set
            ' of known values.
            Return Me.smartQueryIDField
        End Get
        Set
            Me.smartQueryIDField = value
            ' Called on every assignment with no comparison to the old value, so assigning the
            ' same ID twice raises two notices; the literal must be kept equal to the property
            ' name if the property is renamed.
            Me.RaisePropertyChanged("SmartQueryID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LoadQueryNodesUsed() As Boolean
        Get
            ' Returns True on a newly constructed request because of the field initializer, not
            ' because the server supplied it.
            Return Me.loadQueryNodesUsedField
        End Get
        Set
            ' Assigning False is the only case that puts LoadQueryNodesUsed="false" into the XML;
            ' assigning True leaves the attribute out entirely.
            Me.loadQueryNodesUsedField = value
            Me.RaisePropertyChanged("LoadQueryNodesUsed")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryGetDefinitionForReportRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Same wire treatment as SmartQueryID in the previous request: a Guid attribute that is always
    ''' present.
    ''' </summary>
    Private reportIDField As System.Guid
    
    ''' <summary>
    ''' Paired with DefaultValue(true) exactly as in the smart-query request, so the two must change
    ''' together here too.
    ''' </summary>
    Private loadQueryNodesUsedField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            ' Stores the value before raising the notice, so a handler reading ReportID during the
            ' notice sees the new Guid.
            Me.reportIDField = value
            ' Notice name must stay equal to the property name; a mismatch would report a change
            ' to a member that does not exist.
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LoadQueryNodesUsed() As Boolean
        Get
            Return Me.loadQueryNodesUsedField
        End Get
        Set
            ' False is sent as an explicit attribute; True is omitted and restored by the
            ' initializer on the reading side.
            Me.loadQueryNodesUsedField = value
            Me.RaisePropertyChanged("LoadQueryNodesUsed")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryGetDefinitionForDataListRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute on the request element; present on every request, assigned or not.
    ''' </summary>
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' Initializer True mirrors DefaultValue(true), keeping an omitted attribute equal to True
    ''' after a round trip.
    ''' </summary>
    Private loadQueryNodesUsedField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            ' Plain store with no validation; any Guid is accepted.
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LoadQueryNodesUsed() As Boolean
        Get
            Return Me.loadQueryNodesUsedField
        End Get
        Set
            ' As in the other definition requests, only False appears in the XML.
            Me.loadQueryNodesUsedField = value
            Me.RaisePropertyChanged("LoadQueryNodesUsed")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryGetDefinitionRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute; the only identifier this request carries, written on every request.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' True by default and omitted while True; the initializer must stay in step with
    ''' DefaultValue(true).
    ''' </summary>
    Private loadQueryNodesUsedField As Boolean = true
    
    ''' <summary>
    ''' No initializer and no DefaultValue, so unlike LoadQueryNodesUsed this flag starts False and
    ''' is written on every request, whether True or False.
    ''' </summary>
    Private loadPermissionedRolesField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Raised after the store, like every setter in these classes.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LoadQueryNodesUsed() As Boolean
        Get
            Return Me.loadQueryNodesUsedField
        End Get
        Set
            Me.loadQueryNodesUsedField = value
            ' Example: a new request writes no LoadQueryNodesUsed attribute; after setting False
            ' it writes LoadQueryNodesUsed="false"; setting True again removes it.
            Me.RaisePropertyChanged("LoadQueryNodesUsed")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LoadPermissionedRoles() As Boolean
        Get
            Return Me.loadPermissionedRolesField
        End Get
        Set
            ' Both True and False are written, because this property declares no DefaultValue.
            Me.loadPermissionedRolesField = value
            Me.RaisePropertyChanged("LoadPermissionedRoles")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryDeleteRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Serialized as a child element rather than an attribute. XmlSerializer requires Order on
    ''' every element member of a class once any member uses it, so a new element member added here
    ''' needs Order:=1.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Notice fires for every assignment, including one that repeats the current Guid.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserSearchListTaskHistoryGetListRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserSearchListTaskHistoryGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Child element at Order 0; a Guid value is always written.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Literal must match the property name exactly.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPrimarySiteGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Child element at Order 0 holding the only value this request carries.
    ''' </summary>
    Private appUserIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AppUserID() As System.Guid
        Get
            Return Me.appUserIDField
        End Get
        Set
            Me.appUserIDField = value
            ' Stores first, then notifies, in the same order as every other setter here.
            Me.RaisePropertyChanged("AppUserID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPageHistoryUpdateRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' PageID is this class's only child element; Name, ImageKey and ContextRecordID are attributes
    ''' on the request element, where Order does not apply.
    ''' </summary>
    Private pageIDField As System.Guid
    
    ''' <summary>
    ''' No initializer or DefaultValue: left as Nothing it writes no attribute, and a reader then
    ''' leaves it Nothing, not an empty string, while an empty string is written as an empty
    ''' attribute.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Behaves like Name: Nothing is omitted and reads back Nothing.
    ''' </summary>
    Private imageKeyField As String
    
    ''' <summary>
    ''' Initialized to an empty string to match DefaultValue(""): an empty ContextRecordID is
    ''' omitted and reads back as "". Nothing is also omitted, so it reads back as "" too, not
    ''' Nothing.
    ''' </summary>
    Private contextRecordIDField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    Public Property Name() As String
        Get
            ' Returns whatever was assigned, including Nothing; no trimming or length check is
            ' applied.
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
            ' Accepts Nothing or an empty string without complaint.
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordID() As String
        Get
            ' Returns "" on a new request because of the initializer.
            Return Me.contextRecordIDField
        End Get
        Set
            ' Assigning "" makes the attribute disappear from the XML; any other non-empty value
            ' is written as given.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPageHistoryGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Child element at Order 0; always present as a Guid value.
    ''' </summary>
    Private pageIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            ' Notice carries the property name, matching the other PageID setter in the update
            ' request.
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserMultiPageHistoryGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Written as a PageIDs wrapper element with one &lt;p&gt; child per Guid. A Nothing array
    ''' writes no wrapper and reads back Nothing, an empty array writes an empty wrapper and reads
    ''' back empty, and duplicate IDs are sent as given.
    ''' </summary>
    Private pageIDsField() As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("p", IsNullable:=false)>  _
    Public Property PageIDs() As System.Guid()
        Get
            ' Hands back the stored array reference itself, so a caller changing its items changes
            ' the request.
            Return Me.pageIDsField
        End Get
        Set
            ' Stores the caller's array reference, not a copy; later changes to its items are
            ' serialized but raise no change notice.
            Me.pageIDsField = value
            Me.RaisePropertyChanged("PageIDs")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserHomePageSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Serialized as a nested UserHomePage element whose content comes from that type's own XML
    ''' attributes; Nothing leaves the element out.
    ''' </summary>
    Private userHomePageField As UserHomePage
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserHomePage() As UserHomePage
        Get
            Return Me.userHomePageField
        End Get
        Set
            ' Stores the object reference; edits made to that object afterwards do not pass
            ' through this setter and raise no notice here.
            Me.userHomePageField = value
            Me.RaisePropertyChanged("UserHomePage")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserHomePageGetRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoritesSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Each UserFavorite becomes an &lt;f&gt; child of a Favorites wrapper. With IsNullable false,
    ''' a Nothing entry is skipped rather than written as a nil element, so the receiver can get
    ''' fewer items than the array held.
    ''' </summary>
    Private favoritesField() As UserFavorite
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=false)>  _
    Public Property Favorites() As UserFavorite()
        Get
            Return Me.favoritesField
        End Get
        Set
            ' Replacing the array raises one notice; editing an element inside it raises none.
            Me.favoritesField = value
            Me.RaisePropertyChanged("Favorites")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserFavoritesGetRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserDataListSettingsGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Child element at Order 0 carrying a string; Nothing writes no element.
    ''' </summary>
    Private userSettingsPathField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserSettingsPath() As String
        Get
            Return Me.userSettingsPathField
        End Get
        Set
            Me.userSettingsPathField = value
            ' Value is stored exactly as given; no path normalization happens here.
            Me.RaisePropertyChanged("UserSettingsPath")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserDataFormSettingsUpdateRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' First child element, written before Parameters because of Order:=0.
    ''' </summary>
    Private userSettingsPathField As String
    
    ''' <summary>
    ''' Written after UserSettingsPath because of Order:=1; its content is whatever DataFormItem's
    ''' own serialization produces, and Nothing omits it.
    ''' </summary>
    Private parametersField As DataFormItem
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserSettingsPath() As String
        Get
            Return Me.userSettingsPathField
        End Get
        Set
            Me.userSettingsPathField = value
            ' Notice order follows assignment order, not the XML Order values.
            Me.RaisePropertyChanged("UserSettingsPath")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            ' Assigning a new DataFormItem replaces the reference; changes inside the old one are
            ' no longer sent.
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserDataFormSettingsGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Same single string element as in the data-list settings request; Nothing writes no element.
    ''' </summary>
    Private userSettingsPathField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserSettingsPath() As String
        Get
            Return Me.userSettingsPathField
        End Get
        Set
            Me.userSettingsPathField = value
            ' Stores, then notifies with the property's exact name.
            Me.RaisePropertyChanged("UserSettingsPath")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellSettingsSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nested ShellSettings element at Order 0; Nothing writes no element.
    ''' </summary>
    Private settingsField As ShellSettings
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Settings() As ShellSettings
        Get
            Return Me.settingsField
        End Get
        Set
            Me.settingsField = value
            ' One notice per assignment; changes made inside the ShellSettings object raise none
            ' here.
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellSettingsGetRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchSettingsSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' First child element; a Guid, so always written.
    ''' </summary>
    Private batchIDField As System.Guid
    
    ''' <summary>
    ''' Second child element because of Order:=1; Nothing omits it, leaving only BatchID.
    ''' </summary>
    Private settingsField As BatchSettings
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            ' Setter does not touch Settings; the two members are assigned independently.
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Settings() As BatchSettings
        Get
            Return Me.settingsField
        End Get
        Set
            Me.settingsField = value
            ' Stores the BatchSettings reference as given.
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BatchSettingsGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Single Guid child element at Order 0.
    ''' </summary>
    Private batchIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            ' Notice name must match the property name.
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQuerySupportsWebUIRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute on the request element, written on every request.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Plain Boolean attribute with no DefaultValue, so both True and False are always sent.
    ''' </summary>
    Private ignoreCustomComponentField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Stores then raises, like the other ID setters.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IgnoreCustomComponent() As Boolean
        Get
            Return Me.ignoreCustomComponentField
        End Get
        Set
            Me.ignoreCustomComponentField = value
            ' Both states are serialized, so this setter changes the XML whichever value it
            ' receives.
            Me.RaisePropertyChanged("IgnoreCustomComponent")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryRefreshStaticIDSetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' First of three child elements; a Guid, so always present.
    ''' </summary>
    Private smartQueryInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Both this flag and UseInQueryDesigner start False and declare DefaultValue(false), so each
    ''' appears only when True; a request that sets neither sends just SmartQueryInstanceID.
    ''' </summary>
    Private setUseInQueryDesignerValueField As Boolean = false
    
    ''' <summary>
    ''' Element at Order 2, after SetUseInQueryDesignerValue; omitted while False.
    ''' </summary>
    Private useInQueryDesignerField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            ' Stores the Guid and raises the notice; no other member changes.
            Me.RaisePropertyChanged("SmartQueryInstanceID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SetUseInQueryDesignerValue() As Boolean
        Get
            Return Me.setUseInQueryDesignerValueField
        End Get
        Set
            Me.setUseInQueryDesignerValueField = value
            ' Setting True adds the element; setting False removes it from the XML again.
            Me.RaisePropertyChanged("SetUseInQueryDesignerValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseInQueryDesigner() As Boolean
        Get
            Return Me.useInQueryDesignerField
        End Get
        Set
            Me.useInQueryDesignerField = value
            ' Independent of SetUseInQueryDesignerValue here: setting one does not change the
            ' other.
            Me.RaisePropertyChanged("UseInQueryDesigner")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryInstanceUserGrantedRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute on the request element.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Enum written as an attribute whose text comes from
    ''' SmartQueryInstanceUserGrantedSecurityType's member names; it has no DefaultValue, so the
    ''' attribute is always present.
    ''' </summary>
    Private securityTypeField As SmartQueryInstanceUserGrantedSecurityType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Notice uses the property name ID, the same literal used by the other ID properties.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SecurityType() As SmartQueryInstanceUserGrantedSecurityType
        Get
            Return Me.securityTypeField
        End Get
        Set
            Me.securityTypeField = value
            ' Stores the enum value as given; no range check happens here.
            Me.RaisePropertyChanged("SecurityType")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryInstanceSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nested SmartQueryInstance element at Order 0; Nothing writes no element.
    ''' </summary>
    Private smartQueryInstanceField As SmartQueryInstance
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SmartQueryInstance() As SmartQueryInstance
        Get
            Return Me.smartQueryInstanceField
        End Get
        Set
            Me.smartQueryInstanceField = value
            ' Replacing the object raises a notice; edits inside it raise none here.
            Me.RaisePropertyChanged("SmartQueryInstance")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryInstanceGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute, always written.
    ''' </summary>
    Private smartQueryInstanceIDField As System.Guid
    
    ''' <summary>
    ''' No initializer or DefaultValue, so False is written explicitly as well as True.
    ''' </summary>
    Private loadPermissionedRolesField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            ' Stores, then raises the notice with the property name.
            Me.RaisePropertyChanged("SmartQueryInstanceID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LoadPermissionedRoles() As Boolean
        Get
            Return Me.loadPermissionedRolesField
        End Get
        Set
            Me.loadPermissionedRolesField = value
            ' Either value reaches the XML because there is no default to suppress.
            Me.RaisePropertyChanged("LoadPermissionedRoles")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryInstanceGetIDByNameRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member of this request; Nothing writes no attribute and reads back Nothing, and an
    ''' empty string is written as an empty attribute.
    ''' </summary>
    Private smartQueryInstanceNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceName() As String
        Get
            Return Me.smartQueryInstanceNameField
        End Get
        Set
            Me.smartQueryInstanceNameField = value
            ' String stored as given, with no trimming or case change.
            Me.RaisePropertyChanged("SmartQueryInstanceName")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryInstanceDeleteRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute and the request's only value, present on every request.
    ''' </summary>
    Private smartQueryInstanceIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            ' Notice name matches the property name.
            Me.RaisePropertyChanged("SmartQueryInstanceID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Starts as an empty string to pair with DefaultValue(""), so a request left with an empty
    ''' Name carries only the ID attribute; Nothing is omitted too and reads back "".
    ''' </summary>
    Private nameField As String = ""
    
    ''' <summary>
    ''' Guid attribute written on every request, alongside or without Name.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Assigning "" drops the Name attribute from the XML; other values are written as
            ' given.
            Me.RaisePropertyChanged("Name")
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
            ' Setter does not touch Name; the two attributes are set independently.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryGetListRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartFieldSupportsWebUIRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid attribute; the first of three attributes on this request.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' No DefaultValue, so this Boolean attribute is always sent.
    ''' </summary>
    Private ignoreCustomComponentField As Boolean
    
    ''' <summary>
    ''' Also has no DefaultValue; False is written explicitly, not omitted.
    ''' </summary>
    Private isInstanceField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Stores then notifies, as every setter here does.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IgnoreCustomComponent() As Boolean
        Get
            Return Me.ignoreCustomComponentField
        End Get
        Set
            Me.ignoreCustomComponentField = value
            ' Both values reach the XML.
            Me.RaisePropertyChanged("IgnoreCustomComponent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsInstance() As Boolean
        Get
            Return Me.isInstanceField
        End Get
        Set
            Me.isInstanceField = value
            ' Raised on every assignment, even when the value is unchanged.
            Me.RaisePropertyChanged("IsInstance")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartFieldParametersLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Single Guid child element at Order 0, always written.
    ''' </summary>
    Private instanceIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property InstanceID() As System.Guid
        Get
            Return Me.instanceIDField
        End Get
        Set
            Me.instanceIDField = value
            ' Notice name must match InstanceID exactly.
            Me.RaisePropertyChanged("InstanceID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartFieldListRequest
    Inherits ServiceRequest
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartFieldInformationRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Single Guid child element at Order 0; the request's only value.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            ' Stores the Guid, then raises the notice with the property name, the same sequence
            ' used by every setter in these classes.
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
End Class
