' Defines request messages that a client turns into XML with XmlSerializer before sending them to
' the service. The messages cover shell, session, service-info, ping, security, site and
' search-list calls. Every class derives from ServiceRequest and adds only fields behind
' properties. Each setter stores the value and then calls the inherited RaisePropertyChanged with
' the property's name, so listeners see every assignment, even one that repeats the current value.
' Attributes decide the wire shape: XmlAttributeAttribute members become attributes of the request
' element, XmlElementAttribute members become child elements in Order sequence, and
' DefaultValueAttribute members are left out while they hold that default.
Imports System.Xml.Serialization


''' <summary>
''' Declares no members, so its XML carries only what ServiceRequest contributes. The XmlType
''' namespace, repeated on every class below, puts each element in the same namespace; changing it
''' on one class alone would split that class from its siblings. DebuggerStepThrough makes the
''' debugger step over the accessors of these classes unless a breakpoint is placed inside them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetUserAvailableUIWidgetsRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Carries one Guid, written as an attribute named ID on the request element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetUIWidgetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Starts as Guid.Empty. Nothing here checks it, and with no DefaultValueAttribute it is always
    ''' written, so a request whose ID was never set still sends a value.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' As an XML attribute, ID takes no part in the element Order sequence, and XmlSerializer
    ''' writes the Guid in its standard hyphenated text form.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' The value is stored before the notification, so a handler that reads ID back sees
            ' the new value. The string passed below must be kept equal to the property name by
            ' hand if the property is ever renamed.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

''' <summary>
''' Same shape as ShellGetUIWidgetRequest: a single Guid attribute named ID, always written because
''' it has no declared default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetTaskWizardRequest
    Inherits ServiceRequest
    
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' Stores, then notifies; the notification fires even when the new Guid equals the old
            ' one, because no comparison is made.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
End Class

''' <summary>
''' A single Guid attribute named ID again; the class name is the only thing that tells this request
''' apart from its siblings on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetTaskStatusRequest
    Inherits ServiceRequest
    
    Private idField As System.Guid
    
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
End Class

''' <summary>
''' Another single-ID request. Its property, field and notification string mirror the three classes
''' above, so a change to one usually belongs in all four.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetTaskRequest
    Inherits ServiceRequest
    
    Private idField As System.Guid
    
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
End Class

''' <summary>
''' No fields of its own; only ServiceRequest members are serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetQuickFindTasksRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Both flags are child elements in a fixed order, and each is left out of the XML while it is
''' False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetNavigationRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The False initializer matches DefaultValueAttribute(false) on RefreshCache. Keeping the two
    ''' equal matters: a False value is not written, so a reader that deserializes the XML relies on
    ''' this initializer to restore False.
    ''' </summary>
    Private refreshCacheField As Boolean = False
    
    Private includeTaskWizardsField As Boolean = False
    
    ''' <summary>
    ''' Order 0 and 1 place RefreshCache before IncludeTaskWizards. For example, RefreshCache=False
    ''' with IncludeTaskWizards=True yields only an IncludeTaskWizards child element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property RefreshCache() As Boolean
        Get
            Return Me.refreshCacheField
        End Get
        Set
            Me.refreshCacheField = value
            Me.RaisePropertyChanged("RefreshCache")
        End Set
    End Property
    
    ''' <summary>
    ''' Because Order is used here, every element member of this class carries an explicit Order, as
    ''' XmlSerializer requires once any element member sets one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property IncludeTaskWizards() As Boolean
        Get
            Return Me.includeTaskWizardsField
        End Get
        Set
            Me.includeTaskWizardsField = value
            Me.RaisePropertyChanged("IncludeTaskWizards")
        End Set
    End Property
End Class

''' <summary>
''' Carries one optional string element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetBrandOptionsRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing by default. XmlSerializer omits a Nothing string element entirely, while an empty
    ''' string produces an empty element, so those two cases reach the receiver differently.
    ''' </summary>
    Private cultureNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CultureName() As String
        Get
            Return Me.cultureNameField
        End Get
        Set
            Me.cultureNameField = value
            Me.RaisePropertyChanged("CultureName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellGetAllTasksRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Mixes an element and an attribute: Criteria is a child element, and OnlyRssFeeds is an attribute
''' that appears only when True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ShellFeatureSearchRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A Nothing criteria omits the element, and an empty one sends an empty element; no trimming
    ''' or length check is applied.
    ''' </summary>
    Private criteriaField As String
    
    Private onlyRssFeedsField As Boolean = False
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Criteria() As String
        Get
            Return Me.criteriaField
        End Get
        Set
            Me.criteriaField = value
            Me.RaisePropertyChanged("Criteria")
        End Set
    End Property
    
    ''' <summary>
    ''' Attributes are unordered, so OnlyRssFeeds needs no Order; it shares its default-omission
    ''' rule with the element flags elsewhere.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property OnlyRssFeeds() As Boolean
        Get
            Return Me.onlyRssFeedsField
        End Get
        Set
            Me.onlyRssFeedsField = value
            Me.RaisePropertyChanged("OnlyRssFeeds")
        End Set
    End Property
End Class

''' <summary>
''' Holds ten opt-in flags that all start False and are written only when set. For example, setting
''' just GetNavigation and GetUserInfo gives the request element two attributes and none of this
''' class's child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SessionStartRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Every flag initializer below is False and matches its DefaultValueAttribute(false), so an
    ''' omitted flag reads back as False after deserialization.
    ''' </summary>
    Private getPasswordInfoIfConfiguredField As Boolean = False
    
    Private getAllProductsExpiredInfoField As Boolean = False
    
    Private getNavigationField As Boolean = False
    
    Private getUserFavoritesField As Boolean = False
    
    Private getUserInfoField As Boolean = False
    
    Private getShellSettingsField As Boolean = False
    
    Private getHostingInfoField As Boolean = False
    
    Private getInstalledProductListField As Boolean = False
    
    Private getAllBBShellInfoField As Boolean = False
    
    Private getCanCustomizeHomePageField As Boolean = False
    
    ''' <summary>
    ''' The first two flags are child elements with Order 0 and 1; the remaining eight are
    ''' attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetPasswordInfoIfConfigured() As Boolean
        Get
            Return Me.getPasswordInfoIfConfiguredField
        End Get
        Set
            Me.getPasswordInfoIfConfiguredField = value
            Me.RaisePropertyChanged("GetPasswordInfoIfConfigured")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the second child element when True, following GetPasswordInfoIfConfigured if that
    ''' one is also True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetAllProductsExpiredInfo() As Boolean
        Get
            Return Me.getAllProductsExpiredInfoField
        End Get
        Set
            Me.getAllProductsExpiredInfoField = value
            Me.RaisePropertyChanged("GetAllProductsExpiredInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' From here on the flags are attributes, so their position in the class sets no XML order;
    ''' moving them between element and attribute would change the wire format.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetNavigation() As Boolean
        Get
            Return Me.getNavigationField
        End Get
        Set
            Me.getNavigationField = value
            Me.RaisePropertyChanged("GetNavigation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetUserFavorites() As Boolean
        Get
            Return Me.getUserFavoritesField
        End Get
        Set
            Me.getUserFavoritesField = value
            Me.RaisePropertyChanged("GetUserFavorites")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetUserInfo() As Boolean
        Get
            Return Me.getUserInfoField
        End Get
        Set
            Me.getUserInfoField = value
            Me.RaisePropertyChanged("GetUserInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetShellSettings() As Boolean
        Get
            Return Me.getShellSettingsField
        End Get
        Set
            Me.getShellSettingsField = value
            Me.RaisePropertyChanged("GetShellSettings")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetHostingInfo() As Boolean
        Get
            Return Me.getHostingInfoField
        End Get
        Set
            Me.getHostingInfoField = value
            Me.RaisePropertyChanged("GetHostingInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetInstalledProductList() As Boolean
        Get
            Return Me.getInstalledProductListField
        End Get
        Set
            Me.getInstalledProductListField = value
            Me.RaisePropertyChanged("GetInstalledProductList")
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other attribute flags, this one is absent from the XML unless it was set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetAllBBShellInfo() As Boolean
        Get
            Return Me.getAllBBShellInfoField
        End Get
        Set
            Me.getAllBBShellInfoField = value
            Me.RaisePropertyChanged("GetAllBBShellInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' The last of the ten flags, again omitted while False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property GetCanCustomizeHomePage() As Boolean
        Get
            Return Me.getCanCustomizeHomePageField
        End Get
        Set
            Me.getCanCustomizeHomePageField = value
            Me.RaisePropertyChanged("GetCanCustomizeHomePage")
        End Set
    End Property
End Class

''' <summary>
''' Pairs a Settings object, sent as a child element, with a SaveSettings attribute that defaults to
''' True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SessionEndRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing by default, in which case XmlSerializer writes no Settings element; when set, the
    ''' whole ShellSettings graph is serialized inside it.
    ''' </summary>
    Private settingsField As ShellSettings
    
    ''' <summary>
    ''' True by default, and DefaultValueAttribute(true) matches, so the attribute is written only
    ''' when SaveSettings is False. A reader that finds no attribute falls back to this initializer
    ''' and gets True, so changing either default alone would flip what an omitted attribute means.
    ''' </summary>
    Private saveSettingsField As Boolean = True
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Settings() As ShellSettings
        Get
            Return Me.settingsField
        End Get
        Set
            Me.settingsField = value
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
    
    ''' <summary>
    ''' The only flag in this file whose default is True, so here an absent attribute means True
    ''' rather than False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)> _
    Public Property SaveSettings() As Boolean
        Get
            Return Me.saveSettingsField
        End Get
        Set
            Me.saveSettingsField = value
            Me.RaisePropertyChanged("SaveSettings")
        End Set
    End Property
End Class

''' <summary>
''' Wraps a complete SessionEndRequest as its single child element instead of copying its fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SessionEndOneWayRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The nested request derives from ServiceRequest as well, so its inherited members are
    ''' serialized again inside the child element, apart from the outer request's own ServiceRequest
    ''' members.
    ''' </summary>
    Private sessionEndRequestField As SessionEndRequest
    
    ''' <summary>
    ''' The property shares its name with its type, so the element name and type name stay
    ''' identical.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SessionEndRequest() As SessionEndRequest
        Get
            Return Me.sessionEndRequestField
        End Get
        Set
            Me.sessionEndRequestField = value
            Me.RaisePropertyChanged("SessionEndRequest")
        End Set
    End Property
End Class

''' <summary>
''' Has one Boolean element with no DefaultValueAttribute, so it is always written, False included.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceInfoGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The lower-case field and property names carry over to the element name skipDBInfo; XML names
    ''' are case-sensitive, so recasing the property changes the wire name.
    ''' </summary>
    Private skipDBInfoField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property skipDBInfo() As Boolean
        Get
            Return Me.skipDBInfoField
        End Get
        Set
            Me.skipDBInfoField = value
            Me.RaisePropertyChanged("skipDBInfo")
        End Set
    End Property
End Class

''' <summary>
''' Sends a string and a Boolean as ordered child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class PingRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Omitted from the XML when Nothing, and sent as an empty element when empty.
    ''' </summary>
    Private messageToEchoField As String
    
    ''' <summary>
    ''' With no declared default, ConnectToDatabase is always written as the second element, whether
    ''' True or False.
    ''' </summary>
    Private connectToDatabaseField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MessageToEcho() As String
        Get
            Return Me.messageToEchoField
        End Get
        Set
            Me.messageToEchoField = value
            Me.RaisePropertyChanged("MessageToEcho")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ConnectToDatabase() As Boolean
        Get
            Return Me.connectToDatabaseField
        End Get
        Set
            Me.connectToDatabaseField = value
            Me.RaisePropertyChanged("ConnectToDatabase")
        End Set
    End Property
End Class

''' <summary>
''' Names a target with two strings and carries a DataFormItem of parameters, serialized in the
''' order AssemblyName, ClassName, Parameters. Nothing here checks the strings, so whatever the
''' caller sets is what is sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class InvokeServiceRequest
    Inherits ServiceRequest
    
    Private assemblyNameField As String
    
    Private classNameField As String
    
    ''' <summary>
    ''' Nothing by default, in which case no Parameters element is written; otherwise the
    ''' DataFormItem is serialized in full as the third child.
    ''' </summary>
    Private parametersField As DataFormItem
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AssemblyName() As String
        Get
            Return Me.assemblyNameField
        End Get
        Set
            Me.assemblyNameField = value
            Me.RaisePropertyChanged("AssemblyName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ClassName() As String
        Get
            Return Me.classNameField
        End Get
        Set
            Me.classNameField = value
            Me.RaisePropertyChanged("ClassName")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 keeps Parameters after the two name elements, and any new element member would also
    ''' need its own Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
End Class

''' <summary>
''' No fields of its own; only ServiceRequest members are serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetFormatPhonesSettingRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Another request with no fields of its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetFiscalYearLastMonthRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Sends an optional Guid that stays present in the XML even when unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetAvailableREDatabasesRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nullable, unlike the plain Guid fields elsewhere, so "no value" can be told apart from any
    ''' Guid.
    ''' </summary>
    Private hostedSiteInfoIDField As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' IsNullable:=true makes XmlSerializer write an element marked xsi:nil="true" when the value
    ''' is Nothing, instead of leaving the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property HostedSiteInfoID() As System.Nullable(Of System.Guid)
        Get
            Return Me.hostedSiteInfoIDField
        End Get
        Set
            Me.hostedSiteInfoIDField = value
            Me.RaisePropertyChanged("HostedSiteInfoID")
        End Set
    End Property
End Class

''' <summary>
''' Sends one enum value as a child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataSourceGetLastUpdatedRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Starts at the default value of DataLastUpdatedSource and, with no DefaultValueAttribute, is
    ''' always written, using the member name as its text.
    ''' </summary>
    Private sourceField As DataLastUpdatedSource
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Source() As DataLastUpdatedSource
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
            Me.RaisePropertyChanged("Source")
        End Set
    End Property
End Class

''' <summary>
''' No fields of its own; only ServiceRequest members are serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CurrentUserInfoGetRequest
    Inherits ServiceRequest
    
End Class

''' <summary>
''' Carries one Guid, but as a child element rather than the ID attribute used by the shell requests
''' above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SelectionGetQueryInfoRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Starts as Guid.Empty and is always written, because it has no declared default.
    ''' </summary>
    Private selectionIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SelectionID() As System.Guid
        Get
            Return Me.selectionIDField
        End Get
        Set
            Me.selectionIDField = value
            Me.RaisePropertyChanged("SelectionID")
        End Set
    End Property
End Class

''' <summary>
''' Sends a user name string and a role Guid as ordered child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SystemRoleAddWebLocalUserRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Omitted when Nothing; nothing here checks its format or length.
    ''' </summary>
    Private localUserNameField As String
    
    Private systemRoleIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LocalUserName() As String
        Get
            Return Me.localUserNameField
        End Get
        Set
            Me.localUserNameField = value
            Me.RaisePropertyChanged("LocalUserName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SystemRoleID() As System.Guid
        Get
            Return Me.systemRoleIDField
        End Get
        Set
            Me.systemRoleIDField = value
            Me.RaisePropertyChanged("SystemRoleID")
        End Set
    End Property
End Class

''' <summary>
''' Sends a role Guid and the user list as one string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SyncRoleUsersRequest
    Inherits ServiceRequest
    
    Private roleIDField As System.Guid
    
    ''' <summary>
    ''' The list travels as a single string; this class imposes no separator or format, so that is
    ''' settled by whoever builds and reads it.
    ''' </summary>
    Private userListField As String
    
    ''' <summary>
    ''' The lower-case names roleID and userList become the element names as written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property roleID() As System.Guid
        Get
            Return Me.roleIDField
        End Get
        Set
            Me.roleIDField = value
            Me.RaisePropertyChanged("roleID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property userList() As String
        Get
            Return Me.userListField
        End Get
        Set
            Me.userListField = value
            Me.RaisePropertyChanged("userList")
        End Set
    End Property
End Class

''' <summary>
''' Carries only a RequestSecurityContext, sent as a child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SiteFilterGetRowsRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing by default, in which case no SecurityContext element is written.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
End Class

''' <summary>
''' Mixes elements and attributes: the two context objects are ordered child elements, and
''' FeatureType and FeatureID are attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SecurityUserGrantedFeatureRequest
    Inherits ServiceRequest
    
    Private securityContextField As RequestSecurityContext
    
    Private recordContextField As RecordContext
    
    ''' <summary>
    ''' Form here matches DefaultValueAttribute(SecurityFeatureType.Form), so a Form request omits
    ''' the FeatureType attribute and a reader restores Form from this initializer.
    ''' </summary>
    Private featureTypeField As SecurityFeatureType = SecurityFeatureType.Form
    
    Private featureIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized after SecurityContext, and left out when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RecordContext() As RecordContext
        Get
            Return Me.recordContextField
        End Get
        Set
            Me.recordContextField = value
            Me.RaisePropertyChanged("RecordContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(SecurityFeatureType.Form)> _
    Public Property FeatureType() As SecurityFeatureType
        Get
            Return Me.featureTypeField
        End Get
        Set
            Me.featureTypeField = value
            Me.RaisePropertyChanged("FeatureType")
        End Set
    End Property
    
    ''' <summary>
    ''' No declared default, so FeatureID is always written, even when never set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FeatureID() As System.Guid
        Get
            Return Me.featureIDField
        End Get
        Set
            Me.featureIDField = value
            Me.RaisePropertyChanged("FeatureID")
        End Set
    End Property
End Class

''' <summary>
''' Sends a role Guid followed by two optional flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SecurityGetRoleFeaturePermTreeRequest
    Inherits ServiceRequest
    
    Private systemRoleIDField As System.Guid
    
    ''' <summary>
    ''' Both flags start False and match their DefaultValueAttribute, so only True values appear,
    ''' after SystemRoleID.
    ''' </summary>
    Private onlyAssignedPermissionsField As Boolean = False
    
    Private includeHiddenFeaturesField As Boolean = False
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SystemRoleID() As System.Guid
        Get
            Return Me.systemRoleIDField
        End Get
        Set
            Me.systemRoleIDField = value
            Me.RaisePropertyChanged("SystemRoleID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property OnlyAssignedPermissions() As Boolean
        Get
            Return Me.onlyAssignedPermissionsField
        End Get
        Set
            Me.onlyAssignedPermissionsField = value
            Me.RaisePropertyChanged("OnlyAssignedPermissions")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places IncludeHiddenFeatures last. For example, with only this flag True the XML
    ''' holds SystemRoleID followed by IncludeHiddenFeatures.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2), _
     System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property IncludeHiddenFeatures() As Boolean
        Get
            Return Me.includeHiddenFeaturesField
        End Get
        Set
            Me.includeHiddenFeaturesField = value
            Me.RaisePropertyChanged("IncludeHiddenFeatures")
        End Set
    End Property
End Class

''' <summary>
''' Same shape as SiteFilterGetRowsRequest: one optional RequestSecurityContext child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetSiteHierarchyRequest
    Inherits ServiceRequest
    
    Private securityContextField As RequestSecurityContext
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
End Class

''' <summary>
''' Sends one group name string, which is omitted when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetADGroupSidRequest
    Inherits ServiceRequest
    
    Private groupNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property GroupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
            Me.RaisePropertyChanged("GroupName")
        End Set
    End Property
End Class

''' <summary>
''' Sends one Guid element named SearchListId. The casing differs from SearchListID in the next
''' class, and since element names are case-sensitive, the two must not be unified without changing
''' the wire format.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListReplacementGetRequest
    Inherits ServiceRequest
    
    Private searchListIdField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchListId() As System.Guid
        Get
            Return Me.searchListIdField
        End Get
        Set
            Me.searchListIdField = value
            Me.RaisePropertyChanged("SearchListId")
        End Set
    End Property
End Class

''' <summary>
''' Sends a search-list Guid, a list name and an entry value as three ordered child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListGetTranslationRequest
    Inherits ServiceRequest
    
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' The two strings are independent: each is omitted when Nothing and sent empty when empty, and
    ''' no check links either of them to SearchListID.
    ''' </summary>
    Private searchListNameField As String
    
    Private entryValueField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SearchListName() As String
        Get
            Return Me.searchListNameField
        End Get
        Set
            Me.searchListNameField = value
            Me.RaisePropertyChanged("SearchListName")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 keeps EntryValue as the last child element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EntryValue() As String
        Get
            Return Me.entryValueField
        End Get
        Set
            Me.entryValueField = value
            Me.RaisePropertyChanged("EntryValue")
        End Set
    End Property
End Class
