' Defines the XML data shapes for a web service's replies about batch settings, web UI support,
' static ID set refreshes, user grants and smart query instance saves, plus a full smart query
' instance with its ID set details and role permissions. XmlSerializer maps each public property
' to an XML attribute or an ordered child element in the service namespace, and leaves out any
' member whose value equals its declared default. Every class follows one pattern: a private
' backing field, a property whose setter stores the value and then calls RaisePropertyChanged with
' the property's name, and the PropertyChanged event that method raises. SmartQueryInstance holds
' a SmartQueryInstanceIDSetInfo and an array of SmartQueryInstancePermissionedRole, so serializing
' an instance walks into those child objects in element order. No setter checks or converts its
' value, so whatever the caller or the deserializer assigns is stored as is.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' XmlType places this class's members in the service namespace, so replies whose namespace differs
''' are not matched to these members on read. DebuggerStepThrough makes the debugger step over the
''' members. With no data members, this class serializes to an element with no attributes or
''' children.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchSettingsSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Handlers run synchronously on the thread that assigns the property, before the setter
    ''' returns.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called by every setter, even when the new value equals the old one, because no setter
    ''' compares values first. In Visual Basic, RaiseEvent with no handlers attached does nothing,
    ''' so no null check is needed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchSettingsGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing when a reply carries no Settings element.
    ''' </summary>
    Private settingsField As BatchSettings
    
    ''' <summary>
    ''' Order 0 makes Settings the first child element; once one member of a class has an Order,
    ''' XmlSerializer requires every serialized member of that class to have one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Settings() As BatchSettings
        Get
            Return Me.settingsField
        End Get
        Set
            Me.settingsField = value
            ' Raised after the field is stored, so a handler that reads Settings sees the new
            ' value.
            Me.RaisePropertyChanged("Settings")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQuerySupportsWebUIReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts False, so a reply without the attribute reads back as False.
    ''' </summary>
    Private webUIEnabledField As Boolean
    
    ''' <summary>
    ''' No DefaultValue is declared, so the attribute is written for both values, for example
    ''' WebUIEnabled="false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebUIEnabled() As Boolean
        Get
            Return Me.webUIEnabledField
        End Get
        Set
            Me.webUIEnabledField = value
            Me.RaisePropertyChanged("WebUIEnabled")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryRefreshStaticIDSetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as the default Guid, which is what an absent attribute reads back as.
    ''' </summary>
    Private iDSetRegisterIDField As System.Guid
    
    ''' <summary>
    ''' Written as a Guid string attribute on every serialization, because no DefaultValue is
    ''' declared for it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDSetRegisterID() As System.Guid
        Get
            Return Me.iDSetRegisterIDField
        End Get
        Set
            Me.iDSetRegisterIDField = value
            Me.RaisePropertyChanged("IDSetRegisterID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceUserGrantedReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts False, so a missing Granted attribute reads back the same as an explicit False.
    ''' </summary>
    Private grantedField As Boolean
    
    ''' <summary>
    ''' Always written, since no DefaultValue is declared; a reader cannot tell a denied grant from
    ''' a missing attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Granted() As Boolean
        Get
            Return Me.grantedField
        End Get
        Set
            Me.grantedField = value
            Me.RaisePropertyChanged("Granted")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The ID, audit and owner fields share names and types with SmartQueryInstance members, though
    ''' nothing here copies values between the two classes.
    ''' </summary>
    Private smartQueryInstanceIDField As System.Guid
    
    Private addedByIDField As System.Guid
    
    ''' <summary>
    ''' No initializer, so this stays Nothing unless a value is assigned or read from the XML.
    ''' </summary>
    Private addedByUserNameField As String
    
    Private changedByIDField As System.Guid
    
    Private changedByUserNameField As String
    
    ''' <summary>
    ''' Starts at Date.MinValue, which matches the DefaultValue on DateAdded, so an unset date is
    ''' never written.
    ''' </summary>
    Private dateAddedField As Date
    
    Private dateChangedField As Date
    
    Private ownerField As String
    
    Private ownerIDField As System.Guid
    
    ''' <summary>
    ''' The initializer runs when XmlSerializer creates the object, before any attribute is read
    ''' into it.
    ''' </summary>
    Private othersCanModifyField As Boolean = true
    
    Private iDSetRegisterIDField As System.Guid
    
    ''' <summary>
    ''' The Guid is written even when unset, so the reply always carries a SmartQueryInstanceID
    ''' attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            Me.RaisePropertyChanged("SmartQueryInstanceID")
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
    
    ''' <summary>
    ''' Worked case: an empty string equals the declared default, so nothing is written; on read the
    ''' attribute is absent, the field keeps its starting Nothing, and the round trip turns "" into
    ''' Nothing.
    ''' </summary>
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
    
    ''' <summary>
    ''' Worked case: Date.MinValue ("0001-01-01T00:00:00") matches the default and is left out, then
    ''' reads back as Date.MinValue from the field's starting value; any other date is written as an
    ''' attribute.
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
    
    ''' <summary>
    ''' Follows the same omit-at-Date.MinValue rule as DateAdded.
    ''' </summary>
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
    
    ''' <summary>
    ''' Like AddedByUserName, an empty Owner is left out and reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    ''' XmlSerializer writes OthersCanModify only when it is False. True matches the declared
    ''' default, so it is left out of the XML. The backing field starts at True, so an absent
    ''' attribute reads back as True.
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
    ''' Always written, as in SmartQueryRefreshStaticIDSetReply, because no default is declared.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDSetRegisterID() As System.Guid
        Get
            Return Me.iDSetRegisterIDField
        End Get
        Set
            Me.iDSetRegisterIDField = value
            Me.RaisePropertyChanged("IDSetRegisterID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One role entry of a smart query instance's permission list; SmartQueryInstance serializes each
''' entry as an element named r.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstancePermissionedRole
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as the default Guid until assigned or read from the SystemRoleID attribute.
    ''' </summary>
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
    ''' A plain Boolean with no default, so it has no third state and both True and False are always
    ''' written.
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
''' Unlike the reply classes, this class writes its values as ordered child elements rather than
''' attributes, and the reader expects them in the order 0 to 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceIDSetInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDSetIDField As System.Guid
    
    ''' <summary>
    ''' The field initializers match each property's DefaultValue, so a value left out on write
    ''' reads back unchanged.
    ''' </summary>
    Private isStaticField As Boolean = false
    
    ''' <summary>
    ''' Starts at -1 to match the DefaultValue on NumRows, so a count that was never set is not
    ''' written.
    ''' </summary>
    Private numRowsField As Integer = -1
    
    Private useInAdHocQueryDesignerField As Boolean = false
    
    ''' <summary>
    ''' No default is declared, so IDSetID is always the first child element.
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
    ''' Worked case: NumRows = -1 equals the default and is left out, then reads back as -1 from the
    ''' initializer; NumRows = 0 is written as &lt;NumRows&gt;0&lt;/NumRows&gt; and reads back as 0.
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
    
    ''' <summary>
    ''' Written only when True; False matches the default and is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseInAdHocQueryDesigner() As Boolean
        Get
            Return Me.useInAdHocQueryDesignerField
        End Get
        Set
            Me.useInAdHocQueryDesignerField = value
            Me.RaisePropertyChanged("UseInAdHocQueryDesigner")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Child elements come first, in Order 0 to 5, followed by the attributes that carry identity,
''' audit, ownership and security values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstance
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private filterField As DataFormItem
    
    Private iDSetInfoField As SmartQueryInstanceIDSetInfo
    
    ''' <summary>
    ''' Nullable Booleans give three states: True, False and Nothing.
    ''' </summary>
    Private mobilizeField As System.Nullable(Of Boolean)
    
    Private isFavoriteField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Holds the array reference assigned to PermissionedRoles; replacing or changing its elements
    ''' in place raises no PropertyChanged on the instance.
    ''' </summary>
    Private permissionedRolesField() As SmartQueryInstancePermissionedRole
    
    Private smartQueryField As SmartQuery
    
    Private idField As System.Guid
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private siteIDField As System.Guid
    
    Private addedByIDField As System.Guid
    
    Private addedByUserNameField As String
    
    Private changedByIDField As System.Guid
    
    Private changedByUserNameField As String
    
    Private dateAddedField As Date
    
    Private dateChangedField As Date
    
    Private categoryIDField As System.Guid
    
    Private defaultDataFormIDField As System.Guid
    
    Private folderIDField As System.Guid
    
    Private ownerField As String
    
    Private ownerIDField As System.Guid
    
    ''' <summary>
    ''' Starts True to match the DefaultValue on OthersCanModify.
    ''' </summary>
    Private othersCanModifyField As Boolean = true
    
    ''' <summary>
    ''' Starts at the enum's zero value, which is the DefaultValue declared on SecurityLevel.
    ''' </summary>
    Private securityLevelField As SmartQueryInstanceSecurityLevel
    
    ''' <summary>
    ''' Order 0 makes Filter the first child element; Nothing leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Filter() As DataFormItem
        Get
            Return Me.filterField
        End Get
        Set
            Me.filterField = value
            Me.RaisePropertyChanged("Filter")
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the nested ID set details, serialized by the rules on SmartQueryInstanceIDSetInfo.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property IDSetInfo() As SmartQueryInstanceIDSetInfo
        Get
            Return Me.iDSetInfoField
        End Get
        Set
            Me.iDSetInfoField = value
            Me.RaisePropertyChanged("IDSetInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable makes Nothing serialize as an element with xsi:nil="true", which reads back as
    ''' Nothing; an absent element also leaves the field at Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property Mobilize() As System.Nullable(Of Boolean)
        Get
            Return Me.mobilizeField
        End Get
        Set
            Me.mobilizeField = value
            Me.RaisePropertyChanged("Mobilize")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same three-state rule as Mobilize, at element position 3.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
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
    ''' Written as a PermissionedRoles wrapper with one r child per role; a Nothing array leaves the
    ''' wrapper out, and an empty wrapper reads back as an empty array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property PermissionedRoles() As SmartQueryInstancePermissionedRole()
        Get
            Return Me.permissionedRolesField
        End Get
        Set
            Me.permissionedRolesField = value
            Me.RaisePropertyChanged("PermissionedRoles")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 5 makes SmartQuery the last child element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SmartQuery() As SmartQuery
        Get
            Return Me.smartQueryField
        End Get
        Set
            Me.smartQueryField = value
            Me.RaisePropertyChanged("SmartQuery")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written as an attribute, since no default is declared.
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
    ''' No DefaultValue is declared, so an empty Name is written as Name="" while Nothing leaves the
    ''' attribute out.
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
    
    ''' <summary>
    ''' Unlike Name, an empty Description equals the declared default and is left out, reading back
    ''' as Nothing.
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
    
    ''' <summary>
    ''' Written on every serialization, like the other Guid attributes here that declare no default.
    ''' </summary>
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
    
    ''' <summary>
    ''' Follows the same empty-string rule as Description.
    ''' </summary>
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
    
    ''' <summary>
    ''' Left out when equal to Date.MinValue and read back as Date.MinValue, as in
    ''' SmartQueryInstanceSaveReply.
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
    
    ''' <summary>
    ''' Stored as given; no check ties CategoryID, DefaultDataFormID or FolderID to any other
    ''' member.
    ''' </summary>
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
    ''' Left out when empty and read back as Nothing; OwnerID is written separately whatever Owner
    ''' holds.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    ''' OthersCanModify is written only when False, because True is the declared default and is
    ''' omitted. The field starts at True, so an absent attribute reads back as True.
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
    ''' Worked case: a level whose underlying value is 0 equals the default and is left out, then
    ''' reads back from the field's starting zero value; any other level is written by its enum
    ''' member name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CType(0,BBDorveTecWebSvc.SmartQueryInstanceSecurityLevel))>  _
    Public Property SecurityLevel() As SmartQueryInstanceSecurityLevel
        Get
            Return Me.securityLevelField
        End Get
        Set
            Me.securityLevelField = value
            Me.RaisePropertyChanged("SecurityLevel")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised once per property assignment, including assignments the deserializer makes while
    ''' reading.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Takes the property's name as a string literal from each setter, so renaming a property also
    ''' requires changing the literal passed here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
