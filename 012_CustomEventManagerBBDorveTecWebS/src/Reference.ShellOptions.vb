' Defines the XML data shapes for shell navigation and branding: quick-find folders and tasks,
' brand options, functional areas with their tasks, and feature search results. Each class is a
' property bag that XmlSerializer reads and writes, and the attributes on each property decide
' whether it becomes an XML attribute, an ordered child element, or an array wrapper with short
' item names such as f, t, tsk and area. The reply classes hold the others.
' ShellGetQuickFindTasksReply carries a task list plus a recursive folder tree,
' ShellGetBrandOptionsReply wraps one ShellOptions, and ShellGetAllTasksReply holds functional
' areas. Every setter stores its value and then raises PropertyChanged with the property's name,
' so listeners see both edits made in code and values the serializer assigns while reading a
' reply.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports System.ServiceModel



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellQuickFindFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Child folders of this same type, so folders form a tree of any depth. They are written
    ''' inside a Folders wrapper whose items are named f. Nothing leaves the wrapper out entirely,
    ''' while an empty array writes an empty wrapper element.
    ''' </summary>
    Private foldersField() As ShellQuickFindFolder
    
    ''' <summary>
    ''' Tasks held directly by this folder, written as t items inside a Tasks wrapper. Order 1
    ''' places that wrapper after the Folders wrapper.
    ''' </summary>
    Private tasksField() As ShellQuickFindTask
    
    ''' <summary>
    ''' Written as an attribute on the folder element rather than as a child, so it carries no
    ''' Order. The attribute is dropped from the output when the value is Nothing.
    ''' </summary>
    Private folderNameField As String
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' Once any element member of a class has an Order, XmlSerializer requires Order on every
    ''' element member of that class. A new element property added here therefore needs its own
    ''' Order, or building the serializer for this type throws.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("f"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Folders() As ShellQuickFindFolder()
        Get
            ' Returns the stored array itself. Changing items of that array in place goes around
            ' the setter, so no PropertyChanged is raised for those edits.
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            ' Raised after the field is written, so a handler that reads Folders already sees the
            ' new array. No comparison is made, so assigning the same array again still raises the
            ' event.
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("t"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Tasks() As ShellQuickFindTask()
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
            Me.RaisePropertyChanged("Tasks")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderName() As String
        Get
            Return Me.folderNameField
        End Get
        Set
            Me.folderNameField = value
            ' The serializer fills this object through the public setters, so reading XML raises
            ' this event once for each attribute or element it finds.
            Me.RaisePropertyChanged("FolderName")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Declaring the event makes VB create a hidden delegate field named PropertyChangedEvent,
    ''' which RaisePropertyChanged reads directly instead of going through the event.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Reads the delegate once into a local, so the Nothing test and the call below use the
        ' same delegate even if handlers are added or removed between the two steps.
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and nothing is invoked, so setting a
        ' property on an unbound instance only stores the value.
        If (Not (changedHandler) Is Nothing) Then
            ' Handlers run synchronously on the thread that called the setter. An exception from a
            ' handler leaves that setter after the field has already changed.
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellQuickFindTask
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type with no Specified flag or DefaultValue here, so TaskID is written as an
    ''' attribute on every task even if it was never assigned. If the attribute is missing on read,
    ''' the field keeps its initial value.
    ''' </summary>
    Private taskIDField As System.Guid
    
    ''' <summary>
    ''' TaskName, like TaskID and ImageKey, is an XML attribute, so a task serializes as an empty
    ''' element whose data sits only in its attributes.
    ''' </summary>
    Private taskNameField As String
    
    Private imageKeyField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskID() As System.Guid
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            ' Fires for values assigned by the serializer as well as by callers, because
            ' deserialization goes through this same setter.
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TaskName() As String
        Get
            Return Me.taskNameField
        End Get
        Set
            Me.taskNameField = value
            Me.RaisePropertyChanged("TaskName")
        End Set
    End Property
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same pattern as in ShellQuickFindFolder: take one copy of the delegate, test it, then
        ' invoke that copy.
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellGetQuickFindTasksReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A flat task list, written first (Order 0) as t items inside a QuickFindTasks wrapper. Its
    ''' items use the same ShellQuickFindTask type that folders hold.
    ''' </summary>
    Private quickFindTasksField() As ShellQuickFindTask
    
    ''' <summary>
    ''' Root level of the folder tree, written after the task list. Each folder may hold more
    ''' folders, so a reader must walk the tree recursively to reach every task inside it.
    ''' </summary>
    Private foldersField() As ShellQuickFindFolder
    
    ''' <summary>
    ''' The item names t and f match those used inside ShellQuickFindFolder, so the same short
    ''' element name stands for the same type at every level.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("t"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property QuickFindTasks() As ShellQuickFindTask()
        Get
            Return Me.quickFindTasksField
        End Get
        Set
            Me.quickFindTasksField = value
            ' A replaced array raises the event once; a listener must look at the new array itself
            ' to learn which tasks changed.
            Me.RaisePropertyChanged("QuickFindTasks")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("f"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Folders() As ShellQuickFindFolder()
        Get
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Delegate copy, Nothing test and invoke, as in the other classes in this file.
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_shelloptions"),  _
 System.Serializable()>  _
Partial Public Class ShellOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the other types here, ShellOptions' child elements are qualified with the
    ''' bb_dorvetec_shelloptions namespace. Inside ShellGetBrandOptionsReply, the ShellOptions
    ''' element itself takes the reply's namespace and its contents take this one. String
    ''' properties set to Nothing are left out of the XML and read back as Nothing when absent.
    ''' </summary>
    Private serviceURLField As String
    
    ''' <summary>
    ''' Each Boolean starts as False, and its property carries DefaultValue(False), so XmlSerializer
    ''' writes the element only when the value is True. When the element is absent on read, the
    ''' initializer's False stays. If an initializer and its DefaultValue disagree, an omitted
    ''' element reads back with the initializer's value rather than the value that was skipped.
    ''' </summary>
    Private noKeepAliveField As Boolean = False
    
    Private noThemesField As Boolean = False
    
    Private noAutoRetryRequestsField As Boolean = False
    
    Private clientHeaderApplicationNameField As String
    
    Private databaseToUseField As String
    
    Private noLoginPromptField As Boolean = False
    
    Private applicationTitleField As String
    
    Private applicationIconField As String
    
    Private loginBackgroundImageField As String
    
    Private loginOKButtonField As String
    
    Private loginOKButtonDimField As String
    
    Private loginCancelButtonField As String
    
    Private loginCancelButtonDimField As String
    
    Private aboutBackgroundImageField As String
    
    Private basicAuthenticationOnlyField As Boolean = False
    
    Private noSOAPCompressionField As Boolean = False
    
    Private webShellBannerImageField As String
    
    Private webShellAboutBackgroundImageField As String
    
    ''' <summary>
    ''' Starts at UseSessionSetting, the same value named in the property's DefaultValue, so the
    ''' element appears only when some other behavior is chosen.
    ''' </summary>
    Private autoGetDeferredResultOverrideField As AutoGetDeferredResultBehavior = AutoGetDeferredResultBehavior.UseSessionSetting
    
    ''' <summary>
    ''' Written only while DefaultPervasiveSearchTaskIDSpecified is True. Assigning this ID does not
    ''' set that flag.
    ''' </summary>
    Private defaultPervasiveSearchTaskIDField As System.Guid
    
    ''' <summary>
    ''' The field name differs from the property name. XmlSerializer matches the Specified pattern
    ''' by the public property DefaultPervasiveSearchTaskIDSpecified, not by this field.
    ''' </summary>
    Private defaultPervasiveSearchTaskIDFieldSpecified As Boolean
    
    Private homePageURLField As String
    
    Private onlineSupportCaptionField As String
    
    Private onlineSupportImageField As String
    
    Private onlineSupportURLField As String
    
    ''' <summary>
    ''' Orders 0 through 24 fix the sequence in which XmlSerializer writes these child elements. A
    ''' new element member needs its own Order value that does not clash with these.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ServiceURL() As String
        Get
            Return Me.serviceURLField
        End Get
        Set
            Me.serviceURLField = value
            Me.RaisePropertyChanged("ServiceURL")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue only controls whether XmlSerializer omits the element. It does not set the
    ''' starting value, which comes from the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property NoKeepAlive() As Boolean
        Get
            Return Me.noKeepAliveField
        End Get
        Set
            Me.noKeepAliveField = value
            ' Raised even when the same Boolean is assigned again, since the setter does not
            ' compare old and new values.
            Me.RaisePropertyChanged("NoKeepAlive")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property NoThemes() As Boolean
        Get
            Return Me.noThemesField
        End Get
        Set
            Me.noThemesField = value
            Me.RaisePropertyChanged("NoThemes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property NoAutoRetryRequests() As Boolean
        Get
            Return Me.noAutoRetryRequestsField
        End Get
        Set
            Me.noAutoRetryRequestsField = value
            Me.RaisePropertyChanged("NoAutoRetryRequests")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ClientHeaderApplicationName() As String
        Get
            Return Me.clientHeaderApplicationNameField
        End Get
        Set
            Me.clientHeaderApplicationNameField = value
            Me.RaisePropertyChanged("ClientHeaderApplicationName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property DatabaseToUse() As String
        Get
            Return Me.databaseToUseField
        End Get
        Set
            Me.databaseToUseField = value
            Me.RaisePropertyChanged("DatabaseToUse")
        End Set
    End Property
    
    ''' <summary>
    ''' False is not written, so on read an absent element and an explicit False both give False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property NoLoginPrompt() As Boolean
        Get
            Return Me.noLoginPromptField
        End Get
        Set
            Me.noLoginPromptField = value
            Me.RaisePropertyChanged("NoLoginPrompt")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ApplicationTitle() As String
        Get
            Return Me.applicationTitleField
        End Get
        Set
            Me.applicationTitleField = value
            Me.RaisePropertyChanged("ApplicationTitle")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ApplicationIcon() As String
        Get
            Return Me.applicationIconField
        End Get
        Set
            Me.applicationIconField = value
            Me.RaisePropertyChanged("ApplicationIcon")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property LoginBackgroundImage() As String
        Get
            Return Me.loginBackgroundImageField
        End Get
        Set
            Me.loginBackgroundImageField = value
            Me.RaisePropertyChanged("LoginBackgroundImage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property LoginOKButton() As String
        Get
            Return Me.loginOKButtonField
        End Get
        Set
            Me.loginOKButtonField = value
            Me.RaisePropertyChanged("LoginOKButton")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property LoginOKButtonDim() As String
        Get
            Return Me.loginOKButtonDimField
        End Get
        Set
            Me.loginOKButtonDimField = value
            Me.RaisePropertyChanged("LoginOKButtonDim")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property LoginCancelButton() As String
        Get
            Return Me.loginCancelButtonField
        End Get
        Set
            Me.loginCancelButtonField = value
            Me.RaisePropertyChanged("LoginCancelButton")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property LoginCancelButtonDim() As String
        Get
            Return Me.loginCancelButtonDimField
        End Get
        Set
            Me.loginCancelButtonDimField = value
            Me.RaisePropertyChanged("LoginCancelButtonDim")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property AboutBackgroundImage() As String
        Get
            Return Me.aboutBackgroundImageField
        End Get
        Set
            Me.aboutBackgroundImageField = value
            Me.RaisePropertyChanged("AboutBackgroundImage")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted from the XML while False, like the other Boolean options here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=15),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property BasicAuthenticationOnly() As Boolean
        Get
            Return Me.basicAuthenticationOnlyField
        End Get
        Set
            Me.basicAuthenticationOnlyField = value
            Me.RaisePropertyChanged("BasicAuthenticationOnly")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property NoSOAPCompression() As Boolean
        Get
            Return Me.noSOAPCompressionField
        End Get
        Set
            Me.noSOAPCompressionField = value
            Me.RaisePropertyChanged("NoSOAPCompression")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property WebShellBannerImage() As String
        Get
            Return Me.webShellBannerImageField
        End Get
        Set
            Me.webShellBannerImageField = value
            Me.RaisePropertyChanged("WebShellBannerImage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property WebShellAboutBackgroundImage() As String
        Get
            Return Me.webShellAboutBackgroundImageField
        End Get
        Set
            Me.webShellAboutBackgroundImageField = value
            Me.RaisePropertyChanged("WebShellAboutBackgroundImage")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValue names an enum member, so the element is omitted whenever the value equals
    ''' UseSessionSetting and is written for any other member.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=19),  _
     System.ComponentModel.DefaultValueAttribute(AutoGetDeferredResultBehavior.UseSessionSetting)>  _
    Public Property AutoGetDeferredResultOverride() As AutoGetDeferredResultBehavior
        Get
            Return Me.autoGetDeferredResultOverrideField
        End Get
        Set
            Me.autoGetDeferredResultOverrideField = value
            Me.RaisePropertyChanged("AutoGetDeferredResultOverride")
        End Set
    End Property
    
    ''' <summary>
    ''' Guid elements cannot be omitted by value, so whether this element is written depends only on
    ''' the Specified flag below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
    Public Property DefaultPervasiveSearchTaskID() As System.Guid
        Get
            Return Me.defaultPervasiveSearchTaskIDField
        End Get
        Set
            Me.defaultPervasiveSearchTaskIDField = value
            Me.RaisePropertyChanged("DefaultPervasiveSearchTaskID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still reads it to decide
    ''' whether to write DefaultPervasiveSearchTaskID, and sets it to True when it reads that
    ''' element. For example, assigning an ID while the flag is still False sends no element, and
    ''' the receiver sees the flag as False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultPervasiveSearchTaskIDSpecified() As Boolean
        Get
            Return Me.defaultPervasiveSearchTaskIDFieldSpecified
        End Get
        Set
            Me.defaultPervasiveSearchTaskIDFieldSpecified = value
            ' This property raises its own PropertyChanged, separate from the ID's, so listeners
            ' can tell when the ID starts or stops being sent.
            Me.RaisePropertyChanged("DefaultPervasiveSearchTaskIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property HomePageURL() As String
        Get
            Return Me.homePageURLField
        End Get
        Set
            Me.homePageURLField = value
            Me.RaisePropertyChanged("HomePageURL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
    Public Property OnlineSupportCaption() As String
        Get
            Return Me.onlineSupportCaptionField
        End Get
        Set
            Me.onlineSupportCaptionField = value
            Me.RaisePropertyChanged("OnlineSupportCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
    Public Property OnlineSupportImage() As String
        Get
            Return Me.onlineSupportImageField
        End Get
        Set
            Me.onlineSupportImageField = value
            Me.RaisePropertyChanged("OnlineSupportImage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
    Public Property OnlineSupportURL() As String
        Get
            Return Me.onlineSupportURLField
        End Get
        Set
            Me.onlineSupportURLField = value
            Me.RaisePropertyChanged("OnlineSupportURL")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' No subscribers means no call, the same as in the other classes here.
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellGetBrandOptionsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The single options block. When it is Nothing the ShellOptions element is omitted, so readers
    ''' must test for Nothing before reading any option.
    ''' </summary>
    Private shellOptionsField As ShellOptions
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShellOptions() As ShellOptions
        Get
            Return Me.shellOptionsField
        End Get
        Set
            Me.shellOptionsField = value
            ' Replacing the whole ShellOptions raises only this event. Edits made later inside the
            ' new object raise events on that object, not on this reply.
            Me.RaisePropertyChanged("ShellOptions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellGetAllTasksReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each functional area is written as an area item inside the Areas wrapper. XmlArray and
    ''' XmlArrayItem may appear in either order on the property; their effect is the same.
    ''' </summary>
    Private areasField() As ShellFunctionalAreaInfo
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("area")>  _
    Public Property Areas() As ShellFunctionalAreaInfo()
        Get
            Return Me.areasField
        End Get
        Set
            Me.areasField = value
            ' Raised on replacement of the whole array only; edits to individual areas raise
            ' events on those area objects.
            Me.RaisePropertyChanged("Areas")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellFunctionalAreaInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Description and Tasks are the only child elements. Everything else about an area is carried
    ''' as attributes on the area element.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' The area's tasks, written as tsk items after Description because of Order 1.
    ''' ShellFunctionalAreaTaskInfo is the item type.
    ''' </summary>
    Private tasksField() As ShellFunctionalAreaTaskInfo
    
    ''' <summary>
    ''' As a value type, ID is written on every area whether or not it was assigned.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' SmallImageKey and ImageKey are separate attributes, and either may be left out independently
    ''' by leaving it Nothing.
    ''' </summary>
    Private smallImageKeyField As String
    
    ''' <summary>
    ''' AppendSeparator and IsCustomizable appear as attributes only when True, because each
    ''' property pairs DefaultValue(False) with a False initializer.
    ''' </summary>
    Private appendSeparatorField As Boolean = False
    
    Private isCustomizableField As Boolean = False
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("tsk"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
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
    ''' Boolean attributes follow the same omit-when-default rule as Boolean elements.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property AppendSeparator() As Boolean
        Get
            Return Me.appendSeparatorField
        End Get
        Set
            Me.appendSeparatorField = value
            Me.RaisePropertyChanged("AppendSeparator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' A Nothing delegate means no listeners are attached, so the call is skipped.
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class ShellFeatureSearchResult
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Descriptive and script fields travel as ordered child elements 0 through 7, while the
    ''' identifiers and Name are attributes of the result element.
    ''' </summary>
    Private descriptionField As String
    
    Private imageKeyField As String
    
    Private folderField As String
    
    Private functionalAreaField As String
    
    ''' <summary>
    ''' Single has no DefaultValue here, so KeyWordMatchScore is written on every result, including
    ''' a score of zero. XmlSerializer formats it with invariant culture, not the current locale.
    ''' </summary>
    Private keyWordMatchScoreField As Single
    
    Private keyWordMatchedField As String
    
    Private scriptObjectNameField As String
    
    Private scriptUrlField As String
    
    ''' <summary>
    ''' TaskID, PageID, DataListID, ContextRecordTypeID and DefaultSearchListID are Guid attributes
    ''' with no Specified flag, so all five are written on every result. The presence of one of
    ''' these attributes therefore does not show that it was set.
    ''' </summary>
    Private taskIDField As System.Guid
    
    Private pageIDField As System.Guid
    
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' Name is the only string attribute here. Unlike the Guids, it is left out when Nothing.
    ''' </summary>
    Private nameField As String
    
    Private contextRecordTypeIDField As System.Guid
    
    Private defaultSearchListIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Folder() As String
        Get
            Return Me.folderField
        End Get
        Set
            Me.folderField = value
            Me.RaisePropertyChanged("Folder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FunctionalArea() As String
        Get
            Return Me.functionalAreaField
        End Get
        Set
            Me.functionalAreaField = value
            Me.RaisePropertyChanged("FunctionalArea")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 4 places the score between FunctionalArea and KeyWordMatched in the element sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property KeyWordMatchScore() As Single
        Get
            Return Me.keyWordMatchScoreField
        End Get
        Set
            Me.keyWordMatchScoreField = value
            ' Fires once per assignment, including when the serializer fills the score on read.
            Me.RaisePropertyChanged("KeyWordMatchScore")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property KeyWordMatched() As String
        Get
            Return Me.keyWordMatchedField
        End Get
        Set
            Me.keyWordMatchedField = value
            Me.RaisePropertyChanged("KeyWordMatched")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ScriptObjectName() As String
        Get
            Return Me.scriptObjectNameField
        End Get
        Set
            Me.scriptObjectNameField = value
            Me.RaisePropertyChanged("ScriptObjectName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ScriptUrl() As String
        Get
            Return Me.scriptUrlField
        End Get
        Set
            Me.scriptUrlField = value
            Me.RaisePropertyChanged("ScriptUrl")
        End Set
    End Property
    
    ''' <summary>
    ''' An attribute, so it has no Order and may appear anywhere among the element's attributes.
    ''' </summary>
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
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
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
    Public Property ContextRecordTypeID() As System.Guid
        Get
            Return Me.contextRecordTypeIDField
        End Get
        Set
            Me.contextRecordTypeIDField = value
            Me.RaisePropertyChanged("ContextRecordTypeID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultSearchListID() As System.Guid
        Get
            Return Me.defaultSearchListIDField
        End Get
        Set
            Me.defaultSearchListIDField = value
            Me.RaisePropertyChanged("DefaultSearchListID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' Invoked only when at least one handler is attached; the local copy keeps the test and
        ' the call consistent.
        If (Not (changedHandler) Is Nothing) Then
            changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
