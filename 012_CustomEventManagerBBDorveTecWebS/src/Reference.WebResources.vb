
' Defines XML-serializable records in the bb_dorvetec_webpagemodel namespace for images, folder
' assignments, security exceptions and object rights, style sheets and style rules, layouts,
' delivery channels, forms and email templates. Each class keeps one private backing field per
' property, and every setter stores the value first and then raises PropertyChanged with the
' property's name, so listeners read the new value. XmlSerializer attributes set the XML shape:
' members marked XmlAttribute become attributes, members given an Order become child elements in
' that order, and members with a DefaultValue are left out of the output when they equal that
' default. Records nest: WebImage and WebEmailTemplate each carry a WebSecurityExceptions, which
' holds rights for everyone plus per-role lists of WebObjectRight, and WebStyleSheet holds an
' array of WebStyleRule.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebImage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Image record in the bb_dorvetec_webpagemodel XML namespace. Categories and
    ''' SecurityExceptions are child elements in that order, and every other member is an
    ''' attribute.
    ''' </summary>
    Private categoriesField() As WebFolderAssignment
    
    ''' <summary>
    ''' Nothing leaves the SecurityExceptions element out of the XML entirely. An instance whose two
    ''' arrays are both Nothing is still written, as an empty SecurityExceptions element.
    ''' </summary>
    Private securityExceptionsField As WebSecurityExceptions
    
    Private nameField As String
    
    Private fileNameField As String
    
    Private mimeTypeField As String
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Starts at 0 to match the DefaultValue(0) on PrimaryKey. A zero key is not written, and when
    ''' the attribute is absent on read the serializer assigns nothing, so this initializer is what
    ''' supplies the 0. If the two ever differ, a write-then-read round trip changes the value.
    ''' </summary>
    Private primaryKeyField As Integer = 0
    
    ''' <summary>
    ''' Written as a Categories wrapper holding one FolderAssignment element per entry. A Nothing
    ''' array omits the wrapper, and IsNullable false keeps Nothing entries from being written as
    ''' nil elements. Because element members here carry an Order, XmlSerializer requires every
    ''' element member of the class to have one, so a new element property needs an Order too.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FolderAssignment", IsNullable:=false)>  _
    Public Property Categories() As WebFolderAssignment()
        Get
            Return Me.categoriesField
        End Get
        Set
            ' Only assigning a whole new array raises the event. Replacing or editing entries
            ' inside the existing array raises nothing.
            Me.categoriesField = value
            Me.RaisePropertyChanged("Categories")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places SecurityExceptions after Categories in the XML, and readers expect that
    ''' sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SecurityExceptions() As WebSecurityExceptions
        Get
            Return Me.securityExceptionsField
        End Get
        Set
            Me.securityExceptionsField = value
            Me.RaisePropertyChanged("SecurityExceptions")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
            Me.RaisePropertyChanged("FileName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
            Me.RaisePropertyChanged("MimeType")
        End Set
    End Property
    
    ''' <summary>
    ''' Guid is a value type with no DefaultValue here, so the ID attribute is written on every
    ''' serialization.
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
    ''' Example: PrimaryKey 0 produces no attribute at all, while 42 is written as PrimaryKey="42".
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Fires on every assignment, including one that stores the same value again. It is Protected
    ''' so that other parts of this partial class, or a subclass, can raise the event for their own
    ''' members.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden delegate field Visual Basic creates for the event.
        ' Copying it to a local first means a handler detached on another thread between the check
        ' and the call cannot leave a null delegate to invoke.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing, so the setter stores the value and returns
        ' without notifying anyone.
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebFolderAssignment
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a FolderID attribute on each FolderAssignment element. It has no DefaultValue, so
    ''' it is always present.
    ''' </summary>
    Private folderIDField As System.Guid
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebSecurityExceptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private everyoneField() As WebObjectRight
    
    Private rolesField() As WebRoleObjectRightsException
    
    ''' <summary>
    ''' Serialized as an Everyone wrapper holding ObjectRight children. Order 0 and 1 place it
    ''' before Roles; the order in which the attributes are listed has no effect.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ObjectRight", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Everyone() As WebObjectRight()
        Get
            Return Me.everyoneField
        End Get
        Set
            Me.everyoneField = value
            Me.RaisePropertyChanged("Everyone")
        End Set
    End Property
    
    ''' <summary>
    ''' Each WebRoleObjectRightsException is written as a Role element inside a Roles wrapper. A
    ''' Nothing array omits the wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Role", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Roles() As WebRoleObjectRightsException()
        Get
            Return Me.rolesField
        End Get
        Set
            Me.rolesField = value
            Me.RaisePropertyChanged("Roles")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebObjectRight
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Neither TaskID nor Value has a DefaultValue, so both are always written. A fresh instance
    ''' appears as TaskID="0" Value="false".
    ''' </summary>
    Private taskIDField As Integer
    
    Private valueField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskID() As Integer
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Value() As Boolean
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebRoleObjectRightsException
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike Everyone, this array has no wrapper element.
    ''' </summary>
    Private objectRightField() As WebObjectRight
    
    Private roleIDField As System.Guid
    
    ''' <summary>
    ''' XmlElement on an array writes each entry as a repeated ObjectRight element directly inside
    ''' the Role element. A Nothing or empty array writes none, and reading back a Role with no
    ''' ObjectRight children leaves this property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ObjectRight", Order:=0)>  _
    Public Property ObjectRight() As WebObjectRight()
        Get
            Return Me.objectRightField
        End Get
        Set
            Me.objectRightField = value
            Me.RaisePropertyChanged("ObjectRight")
        End Set
    End Property
    
    ''' <summary>
    ''' RoleID is an attribute on Role, alongside the repeated ObjectRight children.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RoleID() As System.Guid
        Get
            Return Me.roleIDField
        End Get
        Set
            Me.roleIDField = value
            Me.RaisePropertyChanged("RoleID")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebStyleSheet
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Custom is written as element text ahead of WebStyleRules, because of Order 0 and 1. A
    ''' Nothing value omits the element.
    ''' </summary>
    Private customField As String
    
    Private webStyleRulesField() As WebStyleRule
    
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' These initializers match the DefaultValue attributes on Description, FileName, Deprecated,
    ''' SkipOnUpdates and PrimaryKey. They are what an omitted attribute reads back as, so each pair
    ''' must change together.
    ''' </summary>
    Private descriptionField As String = ""
    
    Private fileNameField As String = ""
    
    Private deprecatedField As Boolean = false
    
    ''' <summary>
    ''' Starts true, so a new sheet carries the flag unless it is cleared. Only false is ever
    ''' written, as SkipOnUpdates="false"; an absent attribute reads back as true.
    ''' </summary>
    Private skipOnUpdatesField As Boolean = true
    
    Private primaryKeyField As Integer = 0
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Custom() As String
        Get
            Return Me.customField
        End Get
        Set
            Me.customField = value
            Me.RaisePropertyChanged("Custom")
        End Set
    End Property
    
    ''' <summary>
    ''' No item name is given, so each entry is written as a WebStyleRule element inside a
    ''' WebStyleRules wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property WebStyleRules() As WebStyleRule()
        Get
            Return Me.webStyleRulesField
        End Get
        Set
            Me.webStyleRulesField = value
            Me.RaisePropertyChanged("WebStyleRules")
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
    ''' Example: a new sheet with only ID and Name set writes just those two attributes, because
    ''' Description "", FileName "", Deprecated false, SkipOnUpdates true and PrimaryKey 0 all equal
    ''' their defaults. Assigning Nothing to Description also omits the attribute, so it reads back
    ''' as "" rather than Nothing.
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
            Me.RaisePropertyChanged("FileName")
        End Set
    End Property
    
    ''' <summary>
    ''' With DefaultValue(false), only a sheet marked true produces a Deprecated attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Deprecated() As Boolean
        Get
            Return Me.deprecatedField
        End Get
        Set
            Me.deprecatedField = value
            Me.RaisePropertyChanged("Deprecated")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SkipOnUpdates() As Boolean
        Get
            Return Me.skipOnUpdatesField
        End Get
        Set
            Me.skipOnUpdatesField = value
            Me.RaisePropertyChanged("SkipOnUpdates")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebStyleRule
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A rule is written as an element carrying a Selector attribute, with a CSS child element
    ''' holding the text.
    ''' </summary>
    Private cSSField As String
    
    Private selectorField As String
    
    ''' <summary>
    ''' Text stored here is XML-escaped on write, so characters such as "&lt;" and "&amp;" in CSS
    ''' survive a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CSS() As String
        Get
            Return Me.cSSField
        End Get
        Set
            Me.cSSField = value
            Me.RaisePropertyChanged("CSS")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Selector() As String
        Get
            Return Me.selectorField
        End Get
        Set
            Me.selectorField = value
            Me.RaisePropertyChanged("Selector")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebLayout
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Content is the only element member of WebLayout; every other member is an attribute.
    ''' </summary>
    Private contentField As String
    
    Private nameField As String
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Initialized to "" to match the DefaultValue("") on Description. An empty description is
    ''' omitted on write and reads back as "".
    ''' </summary>
    Private descriptionField As String = ""
    
    Private primaryKeyField As Integer = 0
    
    ''' <summary>
    ''' WebStyleSheetID is kept as a plain Guid. Nothing in this class looks up or checks a
    ''' WebStyleSheet with that ID.
    ''' </summary>
    Private webStyleSheetIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
            Me.RaisePropertyChanged("Content")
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
    ''' Like WebImage.PrimaryKey, a zero key is dropped from the XML, and the initializer restores 0
    ''' when the object is read back.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue, so this attribute is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebStyleSheetID() As System.Guid
        Get
            Return Me.webStyleSheetIDField
        End Get
        Set
            Me.webStyleSheetIDField = value
            Me.RaisePropertyChanged("WebStyleSheetID")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebDeliveryChannel
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every member of WebDeliveryChannel is an attribute, so no Order values are needed and the
    ''' element has no child content.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    Private largeIconField As String
    
    Private smallIconField As String
    
    Private isDefaultField As Boolean
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LargeIcon() As String
        Get
            Return Me.largeIconField
        End Get
        Set
            Me.largeIconField = value
            Me.RaisePropertyChanged("LargeIcon")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmallIcon() As String
        Get
            Return Me.smallIconField
        End Get
        Set
            Me.smallIconField = value
            Me.RaisePropertyChanged("SmallIcon")
        End Set
    End Property
    
    ''' <summary>
    ''' IsDefault here has no DefaultValue, so IsDefault="false" is written explicitly.
    ''' WebForm.IsDefault, by contrast, omits false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsDefault() As Boolean
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
            Me.RaisePropertyChanged("IsDefault")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Layout is the only child element of WebForm and is written as element text; a Nothing value
    ''' omits it.
    ''' </summary>
    Private layoutField As String
    
    Private nameField As String
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Initialized to false to match DefaultValue(false). A form that is not the default writes no
    ''' IsDefault attribute and reads back false.
    ''' </summary>
    Private isDefaultField As Boolean = false
    
    Private formTypeIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Layout() As String
        Get
            Return Me.layoutField
        End Get
        Set
            Me.layoutField = value
            Me.RaisePropertyChanged("Layout")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsDefault() As Boolean
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
            Me.RaisePropertyChanged("IsDefault")
        End Set
    End Property
    
    ''' <summary>
    ''' FormTypeID has no DefaultValue, so it is written on every form.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FormTypeID() As System.Guid
        Get
            Return Me.formTypeIDField
        End Get
        Set
            Me.formTypeIDField = value
            Me.RaisePropertyChanged("FormTypeID")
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebEmailTemplate
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Content (Order 0) is written before SecurityExceptions (Order 1), the same element sequence
    ''' WebImage uses for Categories and SecurityExceptions.
    ''' </summary>
    Private contentField As String
    
    Private securityExceptionsField As WebSecurityExceptions
    
    Private nameField As String
    
    ''' <summary>
    ''' Description, Subject, DataSourceID and EmailType start at the same values as their
    ''' DefaultValue attributes. Values left at those defaults are omitted from the XML and restored
    ''' by these initializers on read.
    ''' </summary>
    Private descriptionField As String = ""
    
    Private idField As System.Guid
    
    Private subjectField As String = ""
    
    Private dataSourceIDField As Integer = 0
    
    ''' <summary>
    ''' Package is a Guid with no DefaultValue, so it is always written.
    ''' </summary>
    Private packageField As System.Guid
    
    Private emailTypeField As Integer = 0
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
            Me.RaisePropertyChanged("Content")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SecurityExceptions() As WebSecurityExceptions
        Get
            Return Me.securityExceptionsField
        End Get
        Set
            Me.securityExceptionsField = value
            Me.RaisePropertyChanged("SecurityExceptions")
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
    ''' Example: a template with Subject "" writes no Subject attribute, and the same template read
    ''' back has Subject "".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
        End Set
    End Property
    
    ''' <summary>
    ''' DataSourceID 0 is omitted from the XML; any other value, such as 7, is written as
    ''' DataSourceID="7".
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataSourceID() As Integer
        Get
            Return Me.dataSourceIDField
        End Get
        Set
            Me.dataSourceIDField = value
            Me.RaisePropertyChanged("DataSourceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Package() As System.Guid
        Get
            Return Me.packageField
        End Get
        Set
            Me.packageField = value
            Me.RaisePropertyChanged("Package")
        End Set
    End Property
    
    ''' <summary>
    ''' EmailType is kept as a plain Integer. Zero is omitted on write and reads back as 0 through
    ''' the initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property EmailType() As Integer
        Get
            Return Me.emailTypeField
        End Get
        Set
            Me.emailTypeField = value
            Me.RaisePropertyChanged("EmailType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Like the other classes, this raises the event after the field is stored, on every assignment
    ''' of Content, SecurityExceptions or any of the attributes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
