' Defines the reply objects a client receives from the web service at session start, at session
' end, and when it asks for service information, all of which XmlSerializer reads from and writes
' to XML. Each class keeps its data in private fields behind properties. Every setter stores the
' value and then raises PropertyChanged, so bound views refresh. The larger replies nest the
' smaller ones: SessionStartReply holds a ShellGetNavigationReply and a CurrentUserInfoGetReply,
' and ServiceInfoGetReply holds ServiceVersionInfo, ServiceDatabaseInfo and ServiceConfigInfo. XML
' element order, XML attribute names and default values come from the serialization attributes, so
' the wire format depends on them as much as on the property names.
Option Strict On
Option Explicit On



''' <summary>
''' Holds the navigation part of a session start reply, which is a list of functional areas and one
''' display flag. The XmlType namespace must match the one the service uses, or XmlSerializer will
''' not recognise the elements and the properties stay at their initial values. The class has the
''' same shape as every other class in this file: private backing fields, properties that raise
''' PropertyChanged, and a protected helper that raises the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetNavigationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until it is deserialized or assigned. When it is Nothing, XmlSerializer writes
    ''' no Areas element at all.
    ''' </summary>
    Private areasField() As ShellFunctionalAreaInfo
    
    ''' <summary>
    ''' The initializer must stay True to match the DefaultValue attribute on the property.
    ''' Deserializing XML that has no such attribute leaves the field untouched, so the initializer
    ''' is what makes a missing attribute read as True.
    ''' </summary>
    Private displayFavoritesOnDefaultHomePageField As Boolean = true
    
    ''' <summary>
    ''' Serialized as an Areas wrapper element with one child element named "fa" per array entry, so
    ''' two areas produce &lt;Areas&gt;&lt;fa/&gt;&lt;fa/&gt;&lt;/Areas&gt;. The setter stores the
    ''' array reference it receives. Changing an element inside that array raises no
    ''' PropertyChanged; only assigning a whole new array does.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("fa")>  _
    Public Property Areas() As ShellFunctionalAreaInfo()
        Get
            Return Me.areasField
        End Get
        Set
            Me.areasField = value
            ' The event fires on every assignment, even when the new value equals the old one,
            ' because the setter does no comparison first.
            Me.RaisePropertyChanged("Areas")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an XML attribute, not a child element. Because of DefaultValue(true),
    ''' XmlSerializer leaves the attribute out when the value is True and writes
    ''' DisplayFavoritesOnDefaultHomePage="false" only when it is False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property DisplayFavoritesOnDefaultHomePage() As Boolean
        Get
            Return Me.displayFavoritesOnDefaultHomePageField
        End Get
        Set
            Me.displayFavoritesOnDefaultHomePageField = value
            Me.RaisePropertyChanged("DisplayFavoritesOnDefaultHomePage")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers attached here only see assignments made after they subscribe. While XmlSerializer
    ''' fills a fresh instance nothing can be subscribed yet, so those assignments notify no one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The string passed in must exactly match the property's name. If a property is renamed and
    ''' its literal is not updated, bindings that listen for the new name will never refresh. In
    ''' Visual Basic, RaiseEvent does nothing when no handler is attached, so no null check is
    ''' needed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Bundles everything a client needs to start a session: navigation, favorites, user information,
''' home page, settings, hosting, password expiry, product state and the session key. Child replies
''' are written as elements in the fixed order 0 through 9. The scalar flags and the key are written
''' as attributes on the SessionStartReply element itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SessionStartReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each nested reply field starts as Nothing. A field that is still Nothing when serialized
    ''' produces no element, and an element missing from incoming XML leaves its field as Nothing,
    ''' so readers must allow for absent parts.
    ''' </summary>
    Private navigationField As ShellGetNavigationReply
    
    Private favoritesField As UserFavoritesGetReply
    
    Private userInfoField As CurrentUserInfoGetReply
    
    Private userHomePageField As UserHomePageGetReply
    
    Private settingsField As ShellSettingsGetReply
    
    Private hostingInfoField As HostingSettings
    
    Private passwordInfoField As PasswordExpirationInfo
    
    ''' <summary>
    ''' Because this is a value type it defaults to 0 and is always written, even when never set. An
    ''' element missing from incoming XML therefore reads as 0, which cannot be told apart from an
    ''' explicit 0.
    ''' </summary>
    Private browserUserInactivityTimeoutInSecondsField As Integer
    
    Private allProductsExpiredInfoField As AllProductsExpiredReply
    
    Private installedProductListField As GetInstalledProductListReply
    
    ''' <summary>
    ''' Serialized as an attribute. When the key is Nothing the attribute is left out entirely,
    ''' rather than written as an empty string.
    ''' </summary>
    Private sessionKeyField As String
    
    ''' <summary>
    ''' Both initializers below must stay True to match the DefaultValue(true) attributes on their
    ''' properties. A missing attribute keeps the initializer's value, and a True value is never
    ''' written out.
    ''' </summary>
    Private canCustomizeHomePageField As Boolean = true
    
    Private autoGetDeferredResultField As Boolean = true
    
    ''' <summary>
    ''' XmlSerializer requires that once one element member has an Order value, every element and
    ''' array member of the class has one. Order fixes the element sequence, so Navigation is
    ''' written first and InstalledProductList tenth, and adding a member without an Order makes the
    ''' serializer fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Navigation() As ShellGetNavigationReply
        Get
            Return Me.navigationField
        End Get
        Set
            Me.navigationField = value
            Me.RaisePropertyChanged("Navigation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Favorites() As UserFavoritesGetReply
        Get
            Return Me.favoritesField
        End Get
        Set
            Me.favoritesField = value
            Me.RaisePropertyChanged("Favorites")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property UserInfo() As CurrentUserInfoGetReply
        Get
            Return Me.userInfoField
        End Get
        Set
            Me.userInfoField = value
            Me.RaisePropertyChanged("UserInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property UserHomePage() As UserHomePageGetReply
        Get
            Return Me.userHomePageField
        End Get
        Set
            Me.userHomePageField = value
            Me.RaisePropertyChanged("UserHomePage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Settings() As ShellSettingsGetReply
        Get
            Return Me.settingsField
        End Get
        Set
            Me.settingsField = value
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property HostingInfo() As HostingSettings
        Get
            Return Me.hostingInfoField
        End Get
        Set
            Me.hostingInfoField = value
            Me.RaisePropertyChanged("HostingInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property PasswordInfo() As PasswordExpirationInfo
        Get
            Return Me.passwordInfoField
        End Get
        Set
            Me.passwordInfoField = value
            Me.RaisePropertyChanged("PasswordInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' The value is stored without any range check. Zero, negative or very large integers pass
    ''' through unchanged, and any limits are left to the code that reads them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property BrowserUserInactivityTimeoutInSeconds() As Integer
        Get
            Return Me.browserUserInactivityTimeoutInSecondsField
        End Get
        Set
            Me.browserUserInactivityTimeoutInSecondsField = value
            Me.RaisePropertyChanged("BrowserUserInactivityTimeoutInSeconds")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property AllProductsExpiredInfo() As AllProductsExpiredReply
        Get
            Return Me.allProductsExpiredInfoField
        End Get
        Set
            Me.allProductsExpiredInfoField = value
            Me.RaisePropertyChanged("AllProductsExpiredInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property InstalledProductList() As GetInstalledProductListReply
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the child replies above, this is an attribute of the reply element, so it has no
    ''' Order and does not affect the element sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SessionKey() As String
        Get
            Return Me.sessionKeyField
        End Get
        Set
            Me.sessionKeyField = value
            Me.RaisePropertyChanged("SessionKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property CanCustomizeHomePage() As Boolean
        Get
            Return Me.canCustomizeHomePageField
        End Get
        Set
            Me.canCustomizeHomePageField = value
            Me.RaisePropertyChanged("CanCustomizeHomePage")
        End Set
    End Property
    
    ''' <summary>
    ''' Missing from incoming XML means True. Only a False value is written out, as
    ''' AutoGetDeferredResult="false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AutoGetDeferredResult() As Boolean
        Get
            Return Me.autoGetDeferredResultField
        End Get
        Set
            Me.autoGetDeferredResultField = value
            Me.RaisePropertyChanged("AutoGetDeferredResult")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes the signed-in user: a name, two Guid identifiers, an authentication type string and
''' two permission flags, written as elements in the order 0 through 5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CurrentUserInfoGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private userNameField As String
    
    ''' <summary>
    ''' Guid fields default to Guid.Empty rather than Nothing, so both identifiers are always
    ''' written. A missing element reads back as the all-zero Guid.
    ''' </summary>
    Private changeAgentIDField As System.Guid
    
    Private authenticationTypeField As String
    
    Private appUserIDField As System.Guid
    
    ''' <summary>
    ''' These Boolean fields have no DefaultValue attribute, so each is always written as an
    ''' element. An element missing from incoming XML reads as False.
    ''' </summary>
    Private isSysAdminField As Boolean
    
    Private canChangePasswordField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UserName() As String
        Get
            Return Me.userNameField
        End Get
        Set
            Me.userNameField = value
            Me.RaisePropertyChanged("UserName")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer writes the Guid in its standard hyphenated text form and parses that form
    ''' back. Text that is not a valid Guid makes deserialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ChangeAgentID() As System.Guid
        Get
            Return Me.changeAgentIDField
        End Get
        Set
            Me.changeAgentIDField = value
            Me.RaisePropertyChanged("ChangeAgentID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AuthenticationType() As String
        Get
            Return Me.authenticationTypeField
        End Get
        Set
            Me.authenticationTypeField = value
            Me.RaisePropertyChanged("AuthenticationType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AppUserID() As System.Guid
        Get
            Return Me.appUserIDField
        End Get
        Set
            Me.appUserIDField = value
            Me.RaisePropertyChanged("AppUserID")
        End Set
    End Property
    
    ''' <summary>
    ''' Because a missing element reads as False, an incomplete reply grants no sysadmin flag by
    ''' default.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property IsSysAdmin() As Boolean
        Get
            Return Me.isSysAdminField
        End Get
        Set
            Me.isSysAdminField = value
            Me.RaisePropertyChanged("IsSysAdmin")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property CanChangePassword() As Boolean
        Get
            Return Me.canChangePasswordField
        End Get
        Set
            Me.canChangePasswordField = value
            Me.RaisePropertyChanged("CanChangePassword")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' An end-of-session reply that has no data members, so it serializes to an empty element in the
''' service namespace. It still carries the PropertyChanged plumbing so it matches the other reply
''' types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SessionEndReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds five integer service limits, written as elements in the order 0 through 4. None of them
''' are validated, and any one missing from incoming XML reads as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceConfigInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All five fields are Integer and are always serialized. A value of 0 from a missing element
    ''' looks the same as one the service actually sent as 0.
    ''' </summary>
    Private maxRequestLengthKBField As Integer
    
    Private fileUploadMaxRequestLengthKBField As Integer
    
    Private fileUploadChunkSizeField As Integer
    
    Private fileDownloadTimeOutSecondsField As Integer
    
    Private adHocQueryTimeOutSecondsDefaultField As Integer
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MaxRequestLengthKB() As Integer
        Get
            Return Me.maxRequestLengthKBField
        End Get
        Set
            Me.maxRequestLengthKBField = value
            Me.RaisePropertyChanged("MaxRequestLengthKB")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FileUploadMaxRequestLengthKB() As Integer
        Get
            Return Me.fileUploadMaxRequestLengthKBField
        End Get
        Set
            Me.fileUploadMaxRequestLengthKBField = value
            Me.RaisePropertyChanged("FileUploadMaxRequestLengthKB")
        End Set
    End Property
    
    ''' <summary>
    ''' The setter accepts any integer, including zero or negative values. Code that slices uploads
    ''' by this number has to guard against those values itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FileUploadChunkSize() As Integer
        Get
            Return Me.fileUploadChunkSizeField
        End Get
        Set
            Me.fileUploadChunkSizeField = value
            Me.RaisePropertyChanged("FileUploadChunkSize")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FileDownloadTimeOutSeconds() As Integer
        Get
            Return Me.fileDownloadTimeOutSecondsField
        End Get
        Set
            Me.fileDownloadTimeOutSecondsField = value
            Me.RaisePropertyChanged("FileDownloadTimeOutSeconds")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property AdHocQueryTimeOutSecondsDefault() As Integer
        Get
            Return Me.adHocQueryTimeOutSecondsDefaultField
        End Get
        Set
            Me.adHocQueryTimeOutSecondsDefaultField = value
            Me.RaisePropertyChanged("AdHocQueryTimeOutSecondsDefault")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the notification synchronously on the caller's thread. Handlers run before the setter
    ''' returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reports details about the server's database and installation as thirteen string elements in the
''' order 0 through 12. Every field starts as Nothing, and any that are still Nothing are left out
''' when serializing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceDatabaseInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All fields are plain strings. The class does no parsing, so version or revision values stay
    ''' as text and are never compared here.
    ''' </summary>
    Private sQLVersionField As String
    
    Private sQLProductVersionField As String
    
    Private sQLServerNameField As String
    
    Private sQLDatabaseNameField As String
    
    Private sQLMachineNameField As String
    
    Private sQLInstanceNameField As String
    
    Private sQLEditionField As String
    
    Private connectionDataSourceField As String
    
    Private connectionInitialCatalogField As String
    
    Private appInstallationNameField As String
    
    Private appSerialNumberField As String
    
    Private databaseDBRevisionKeyField As String
    
    Private siteIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SQLVersion() As String
        Get
            Return Me.sQLVersionField
        End Get
        Set
            Me.sQLVersionField = value
            Me.RaisePropertyChanged("SQLVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SQLProductVersion() As String
        Get
            Return Me.sQLProductVersionField
        End Get
        Set
            Me.sQLProductVersionField = value
            Me.RaisePropertyChanged("SQLProductVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SQLServerName() As String
        Get
            Return Me.sQLServerNameField
        End Get
        Set
            Me.sQLServerNameField = value
            Me.RaisePropertyChanged("SQLServerName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SQLDatabaseName() As String
        Get
            Return Me.sQLDatabaseNameField
        End Get
        Set
            Me.sQLDatabaseNameField = value
            Me.RaisePropertyChanged("SQLDatabaseName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SQLMachineName() As String
        Get
            Return Me.sQLMachineNameField
        End Get
        Set
            Me.sQLMachineNameField = value
            Me.RaisePropertyChanged("SQLMachineName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SQLInstanceName() As String
        Get
            Return Me.sQLInstanceNameField
        End Get
        Set
            Me.sQLInstanceNameField = value
            Me.RaisePropertyChanged("SQLInstanceName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SQLEdition() As String
        Get
            Return Me.sQLEditionField
        End Get
        Set
            Me.sQLEditionField = value
            Me.RaisePropertyChanged("SQLEdition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ConnectionDataSource() As String
        Get
            Return Me.connectionDataSourceField
        End Get
        Set
            Me.connectionDataSourceField = value
            Me.RaisePropertyChanged("ConnectionDataSource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ConnectionInitialCatalog() As String
        Get
            Return Me.connectionInitialCatalogField
        End Get
        Set
            Me.connectionInitialCatalogField = value
            Me.RaisePropertyChanged("ConnectionInitialCatalog")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property AppInstallationName() As String
        Get
            Return Me.appInstallationNameField
        End Get
        Set
            Me.appInstallationNameField = value
            Me.RaisePropertyChanged("AppInstallationName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property AppSerialNumber() As String
        Get
            Return Me.appSerialNumberField
        End Get
        Set
            Me.appSerialNumberField = value
            Me.RaisePropertyChanged("AppSerialNumber")
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and passed on unchanged. This class holds this key and ServiceInfoGetReply holds
    ''' ServerDBRevisionKey, but neither class compares them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property DatabaseDBRevisionKey() As String
        Get
            Return Me.databaseDBRevisionKeyField
        End Get
        Set
            Me.databaseDBRevisionKeyField = value
            Me.RaisePropertyChanged("DatabaseDBRevisionKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property SiteID() As String
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Top-level answer to a service information request. It nests version, database and configuration
''' details, followed by one revision key string, in the order 0 through 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceInfoGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private versionInfoField As ServiceVersionInfo
    
    ''' <summary>
    ''' Each nested object stays Nothing unless the XML contains its element. Reading
    ''' DBInfo.SQLVersion on a reply without DBInfo therefore throws NullReferenceException.
    ''' </summary>
    Private dBInfoField As ServiceDatabaseInfo
    
    Private configInfoField As ServiceConfigInfo
    
    ''' <summary>
    ''' Sent as a child element, not an attribute, because it has Order 3 and no XmlAttribute. A
    ''' missing element leaves it as Nothing.
    ''' </summary>
    Private serverDBRevisionKeyField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property VersionInfo() As ServiceVersionInfo
        Get
            Return Me.versionInfoField
        End Get
        Set
            Me.versionInfoField = value
            Me.RaisePropertyChanged("VersionInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DBInfo() As ServiceDatabaseInfo
        Get
            Return Me.dBInfoField
        End Get
        Set
            Me.dBInfoField = value
            Me.RaisePropertyChanged("DBInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ConfigInfo() As ServiceConfigInfo
        Get
            Return Me.configInfoField
        End Get
        Set
            Me.configInfoField = value
            Me.RaisePropertyChanged("ConfigInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ServerDBRevisionKey() As String
        Get
            Return Me.serverDBRevisionKeyField
        End Get
        Set
            Me.serverDBRevisionKeyField = value
            Me.RaisePropertyChanged("ServerDBRevisionKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Collects version details for the service, its assemblies, the operating system and the
''' framework, along with an array of component entries. It uses nine ordered elements, numbered 0
''' through 8.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceVersionInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An Integer that defaults to 0 and is always written. The version descriptor fields below are
    ''' reference types that start as Nothing and are omitted until they are set.
    ''' </summary>
    Private serviceVersionField As Integer
    
    Private assemblyVersionField As ServiceVersionDescriptor
    
    Private oSVersionField As ServiceVersionDescriptor
    
    Private oSServicePackField As String
    
    Private oSVersionStringField As String
    
    Private frameworkVersionField As ServiceVersionDescriptor
    
    Private appServiceAssemblyVersionField As ServiceVersionDescriptor
    
    Private dorveTecAssemblyVersionField As ServiceVersionDescriptor
    
    ''' <summary>
    ''' Starts as Nothing. An empty array and Nothing serialize differently: an empty array writes
    ''' an empty ServiceComponents element, while Nothing writes none.
    ''' </summary>
    Private serviceComponentsField() As ServiceComponentInfo
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ServiceVersion() As Integer
        Get
            Return Me.serviceVersionField
        End Get
        Set
            Me.serviceVersionField = value
            Me.RaisePropertyChanged("ServiceVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AssemblyVersion() As ServiceVersionDescriptor
        Get
            Return Me.assemblyVersionField
        End Get
        Set
            Me.assemblyVersionField = value
            Me.RaisePropertyChanged("AssemblyVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OSVersion() As ServiceVersionDescriptor
        Get
            Return Me.oSVersionField
        End Get
        Set
            Me.oSVersionField = value
            Me.RaisePropertyChanged("OSVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property OSServicePack() As String
        Get
            Return Me.oSServicePackField
        End Get
        Set
            Me.oSServicePackField = value
            Me.RaisePropertyChanged("OSServicePack")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property OSVersionString() As String
        Get
            Return Me.oSVersionStringField
        End Get
        Set
            Me.oSVersionStringField = value
            Me.RaisePropertyChanged("OSVersionString")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property FrameworkVersion() As ServiceVersionDescriptor
        Get
            Return Me.frameworkVersionField
        End Get
        Set
            Me.frameworkVersionField = value
            Me.RaisePropertyChanged("FrameworkVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property AppServiceAssemblyVersion() As ServiceVersionDescriptor
        Get
            Return Me.appServiceAssemblyVersionField
        End Get
        Set
            Me.appServiceAssemblyVersionField = value
            Me.RaisePropertyChanged("AppServiceAssemblyVersion")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property DorveTecAssemblyVersion() As ServiceVersionDescriptor
        Get
            Return Me.dorveTecAssemblyVersionField
        End Get
        Set
            Me.dorveTecAssemblyVersionField = value
            Me.RaisePropertyChanged("DorveTecAssemblyVersion")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no XmlArrayItem attribute, so each entry's element name comes from how XmlSerializer
    ''' names the ServiceComponentInfo type. That differs from Areas, where every item is named
    ''' "fa".
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=8)>  _
    Public Property ServiceComponents() As ServiceComponentInfo()
        Get
            Return Me.serviceComponentsField
        End Get
        Set
            Me.serviceComponentsField = value
            Me.RaisePropertyChanged("ServiceComponents")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Used by every setter in this class with a literal that matches the property name. The
    ''' property itself does no checking, so storing the value and raising the event are the only
    ''' effects of an assignment.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
