' Declares the XML-mapped data classes for calendar actions, functional areas, workflows and SQL
' function specifications. Attributes on each class tell XmlSerializer which members become
' elements and which become attributes, and give each one's namespace and order. Nested objects
' form the document tree: SQLFunctionSpec holds five setting objects, WorkflowSpec holds a
' start-inputs form descriptor, and a CalendarActionType holds one Item that may be a
' CalendarActionGroup holding further CalendarActionType entries. Every property setter stores the
' value first and then raises a change notification naming the property, so a listener that reads
' the property sees the new value. The three classes that inherit CatalogBase raise through that
' base, and the others each carry their own PropertyChanged event.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization



''' <summary>
''' One calendar action. Its flags are kept as strings rather than Booleans, so XmlSerializer writes
''' and reads them verbatim with no check: a Visible of "yes" round-trips unchanged, and turning
''' these values into true or false is up to whoever reads them. DebuggerStepThrough on each class
''' here makes the debugger step over their accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds whichever of the five action kinds listed on Item is set. Its runtime type, not a
    ''' separate tag, decides the element name that is written.
    ''' </summary>
    Private itemField As Object
    
    Private idField As System.Guid
    
    Private captionField As String
    
    Private imageKeyField As String
    
    ''' <summary>
    ''' Each initializer from here to captionResourceKeyField matches the DefaultValue on its
    ''' property. XmlSerializer omits an attribute whose value equals that default, and on reading
    ''' it leaves an absent attribute's field at its initializer. The two must therefore be changed
    ''' together, or a round trip silently alters the value.
    ''' </summary>
    Private defaultActionField As String = "false"
    
    Private visibleField As String = "True"
    
    Private enabledField As String = "True"
    
    Private appendSeparatorField As String = "False"
    
    Private captionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Once one element member carries an Order, every element member must carry one, or the
    ''' serializer rejects the type. ExecuteRecordOperation and ShowPage are written in
    ''' bb_dorvetec_commontypes; the other three are written in the class namespace. An ActionGroup
    ''' here can nest further actions, but a group that reaches itself cannot be serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ActionGroup", GetType(CalendarActionGroup), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowAddDataForm", GetType(CalendarShowAddDataForm), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(CalendarShowDataForm), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowPage", GetType(ShowPageActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Any object can be stored, but only an instance of one of the five listed types can
            ' be serialized; any other type makes XmlSerializer throw InvalidOperationException
            ' when the document is written. For example, a CalendarShowDataForm is written as
            ' ShowDataForm, a CalendarActionGroup as ActionGroup, and Nothing writes no element at
            ' all.
            Me.itemField = value
            ' The event is raised on every assignment, even when the new value equals the old one.
            ' No setter in these classes compares old and new values.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' ID is a Guid attribute with no DefaultValue, so it is written on every serialization,
    ''' including for an instance whose ID was never assigned.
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
    ''' Caption and ImageKey have no default. A Nothing value omits the attribute, and an absent
    ''' attribute reads back as Nothing.
    ''' </summary>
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
    ''' DefaultAction's default is lower-case "false", while AppendSeparator's is "False". The
    ''' serializer compares strings exactly, so "False" here is written out and "false" is not.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("false")>  _
    Public Property DefaultAction() As String
        Get
            Return Me.defaultActionField
        End Get
        Set
            Me.defaultActionField = value
            Me.RaisePropertyChanged("DefaultAction")
        End Set
    End Property
    
    ''' <summary>
    ''' Visible and Enabled default to "True", so any other string appears in the XML, including
    ''' "true" in lower case.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("True"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Visible() As String
        Get
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Enabled() As String
        Get
            Return Me.enabledField
        End Get
        Set
            Me.enabledField = value
            Me.RaisePropertyChanged("Enabled")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("False")>  _
    Public Property AppendSeparator() As String
        Get
            Return Me.appendSeparatorField
        End Get
        Set
            Me.appendSeparatorField = value
            Me.RaisePropertyChanged("AppendSeparator")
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
    
    ''' <summary>
    ''' VB backs this event with a hidden field named PropertyChangedEvent, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Copies the delegate into a local before testing it, so a handler removed on another thread
    ''' between the Nothing test and the call cannot leave a Nothing to invoke. With no subscribers,
    ''' the call does nothing. The method is Protected so that a derived class can announce its own
    ''' properties through it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' Is binds tighter than Not, so this reads as Not (propertyChangedHandler Is Nothing).
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A group of actions. Its Actions are written inside an Actions wrapper, one Action element per
''' entry, and each entry's Item may itself be another group, so action menus can nest to any depth
''' the data gives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Public Class CalendarActionGroup
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Nothing array omits the Actions wrapper, while an empty array writes an empty one. Nothing
    ''' entries are skipped because IsNullable is false. Replacing the whole array raises
    ''' PropertyChanged, but assigning an element in place raises nothing.
    ''' </summary>
    Private actionsField() As CalendarActionType
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Property Actions() As CalendarActionType()
        Get
            Return Me.actionsField
        End Get
        Set
            Me.actionsField = value
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_functionalarea")>  _
Partial Public Class FunctionalAreaSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' FunctionalAreaSpec declares no event or RaisePropertyChanged of its own; every setter calls
    ''' the one inherited from CatalogBase, which must stay reachable from derived classes.
    ''' ResourceFile is its only element member, and every other property is an attribute. A Nothing
    ''' ResourceFile omits the element.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private imageKeyField As String
    
    Private smallImageKeyField As String
    
    ''' <summary>
    ''' Sequence is an Integer attribute with no DefaultValue, so it is always written, as 0 when
    ''' never assigned.
    ''' </summary>
    Private sequenceField As Integer
    
    ''' <summary>
    ''' Unlike CalendarActionType, these flags are Booleans. The serializer writes "true" or
    ''' "false", and when reading it accepts only true, false, 1 or 0. The field initializers match
    ''' each DefaultValue, so AppendSeparator appears only when true, and Visible and IsCustomizable
    ''' appear only when false.
    ''' </summary>
    Private appendSeparatorField As Boolean = false
    
    ''' <summary>
    ''' The two resource-key initializers match their DefaultValue attributes. A key still at its
    ''' initial value is left out of the XML and is restored from the initializer on reading.
    ''' </summary>
    Private nameResourceKeyField As String = ""
    
    Private descriptionResourceKeyField As String = ""
    
    Private visibleField As Boolean = true
    
    Private isCustomizableField As Boolean = true
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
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
    
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_workflow")>  _
Partial Public Class WorkflowSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Both members are elements with Order 0 and 1, so RelativeUrl is written ahead of
    ''' WorkflowStartInputsForm, and a Nothing value omits its element. Change notification goes
    ''' through the RaisePropertyChanged inherited from CatalogBase.
    ''' </summary>
    Private relativeUrlField As String
    
    ''' <summary>
    ''' Nothing here leaves out the whole form element, including its data form ID and meta tags.
    ''' </summary>
    Private workflowStartInputsFormField As WorkflowStartInputsFormDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RelativeUrl() As String
        Get
            Return Me.relativeUrlField
        End Get
        Set
            Me.relativeUrlField = value
            Me.RaisePropertyChanged("RelativeUrl")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property WorkflowStartInputsForm() As WorkflowStartInputsFormDescriptor
        Get
            Return Me.workflowStartInputsFormField
        End Get
        Set
            Me.workflowStartInputsFormField = value
            Me.RaisePropertyChanged("WorkflowStartInputsForm")
        End Set
    End Property
End Class

''' <summary>
''' Pairs a data form instance ID with its meta tags. Both are written as child elements, in Order 0
''' then 1, and every change raises this class's own PropertyChanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_workflow")>  _
Public Class WorkflowStartInputsFormDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Being a Guid element with no default, DataFormInstanceID is written on every serialization,
    ''' even when never assigned.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' A Nothing MetaTags omits the element, and an absent element reads back as Nothing.
    ''' </summary>
    Private metaTagsField As MetaTags
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property MetaTags() As MetaTags
        Get
            Return Me.metaTagsField
        End Get
        Set
            Me.metaTagsField = value
            Me.RaisePropertyChanged("MetaTags")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Partial Public Class SQLFunctionSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' The seven element members carry Order 0 to 6 and are written in that sequence, starting with
    ''' CreateFunctionSQL and ending with the role list. The other four properties are attributes on
    ''' the root. A new element member needs its own Order, and its place among these follows from
    ''' that value. Change events go through CatalogBase.
    ''' </summary>
    Private createFunctionSQLField As String
    
    ''' <summary>
    ''' Each of the five setting objects is optional. Nothing leaves its element out, while an
    ''' instance with only Nothing strings still writes the element, but with no attributes.
    ''' </summary>
    Private generateToFromXMLFunctionField As GenerateToFromXMLFunctionSetting
    
    Private createChildCollectionFunctionField As CreateChildCollectionFunctionSetting
    
    Private createSelectionField As CreateSelectionSetting
    
    Private recordSecurityIDMapField As RecordSecurityIDMapSetting
    
    Private notificationIDMapField As NotificationIDMapSetting
    
    ''' <summary>
    ''' Each role becomes a DatabaseRole element in bb_dorvetec_commontypes inside a
    ''' GrantPermissionToDatabaseRoles wrapper. Nothing entries are skipped. A Nothing array
    ''' omits the wrapper, and an empty array writes an empty one.
    ''' </summary>
    Private grantPermissionToDatabaseRolesField() As String
    
    ''' <summary>
    ''' DBFunctionName and CountryAddressFormatName have no default, so a Nothing value omits the
    ''' attribute and reads back as Nothing.
    ''' </summary>
    Private dBFunctionNameField As String
    
    ''' <summary>
    ''' These two Boolean initializers match their DefaultValue of false, so each attribute is
    ''' written only when true, and is false when absent on reading.
    ''' </summary>
    Private grantServiceRolePermissionField As Boolean = false
    
    Private countryAddressFormatNameField As String
    
    Private isNameFormatFunctionField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateFunctionSQL() As String
        Get
            Return Me.createFunctionSQLField
        End Get
        Set
            ' The SQL text is element content, which the serializer escapes and unescapes, so
            ' characters such as < and & in the statement round-trip intact.
            Me.createFunctionSQLField = value
            Me.RaisePropertyChanged("CreateFunctionSQL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property GenerateToFromXMLFunction() As GenerateToFromXMLFunctionSetting
        Get
            Return Me.generateToFromXMLFunctionField
        End Get
        Set
            Me.generateToFromXMLFunctionField = value
            Me.RaisePropertyChanged("GenerateToFromXMLFunction")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CreateChildCollectionFunction() As CreateChildCollectionFunctionSetting
        Get
            Return Me.createChildCollectionFunctionField
        End Get
        Set
            Me.createChildCollectionFunctionField = value
            Me.RaisePropertyChanged("CreateChildCollectionFunction")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CreateSelection() As CreateSelectionSetting
        Get
            Return Me.createSelectionField
        End Get
        Set
            Me.createSelectionField = value
            Me.RaisePropertyChanged("CreateSelection")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property RecordSecurityIDMap() As RecordSecurityIDMapSetting
        Get
            Return Me.recordSecurityIDMapField
        End Get
        Set
            Me.recordSecurityIDMapField = value
            Me.RaisePropertyChanged("RecordSecurityIDMap")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property NotificationIDMap() As NotificationIDMapSetting
        Get
            Return Me.notificationIDMapField
        End Get
        Set
            Me.notificationIDMapField = value
            Me.RaisePropertyChanged("NotificationIDMap")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DatabaseRole", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public Property GrantPermissionToDatabaseRoles() As String()
        Get
            Return Me.grantPermissionToDatabaseRolesField
        End Get
        Set
            ' The serializer reads and writes this array as a whole, so a caller that edits the
            ' returned array in place changes the spec without any PropertyChanged being raised.
            Me.grantPermissionToDatabaseRolesField = value
            Me.RaisePropertyChanged("GrantPermissionToDatabaseRoles")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DBFunctionName() As String
        Get
            Return Me.dBFunctionNameField
        End Get
        Set
            Me.dBFunctionNameField = value
            Me.RaisePropertyChanged("DBFunctionName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property GrantServiceRolePermission() As Boolean
        Get
            Return Me.grantServiceRolePermissionField
        End Get
        Set
            Me.grantServiceRolePermissionField = value
            Me.RaisePropertyChanged("GrantServiceRolePermission")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CountryAddressFormatName() As String
        Get
            Return Me.countryAddressFormatNameField
        End Get
        Set
            Me.countryAddressFormatNameField = value
            Me.RaisePropertyChanged("CountryAddressFormatName")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsNameFormatFunction() As Boolean
        Get
            Return Me.isNameFormatFunctionField
        End Get
        Set
            Me.isNameFormatFunctionField = value
            Me.RaisePropertyChanged("IsNameFormatFunction")
        End Set
    End Property
End Class

''' <summary>
''' Settings for a to-and-from-XML function: a root element name and an ordering. Both are plain
''' string attributes, each left out when Nothing, and nothing checks their contents.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Public Class GenerateToFromXMLFunctionSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private rootElementNameField As String
    
    Private orderByField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RootElementName() As String
        Get
            Return Me.rootElementNameField
        End Get
        Set
            Me.rootElementNameField = value
            Me.RaisePropertyChanged("RootElementName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OrderBy() As String
        Get
            Return Me.orderByField
        End Get
        Set
            Me.orderByField = value
            Me.RaisePropertyChanged("OrderBy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Settings for a child-collection function. All four values are string attributes with no default,
''' so each one is written only when not Nothing, and an absent one reads back as Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Public Class CreateChildCollectionFunctionSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private rootElementNameField As String
    
    Private baseTableNameField As String
    
    Private parentIDColumnField As String
    
    Private orderByField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RootElementName() As String
        Get
            Return Me.rootElementNameField
        End Get
        Set
            Me.rootElementNameField = value
            Me.RaisePropertyChanged("RootElementName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BaseTableName() As String
        Get
            Return Me.baseTableNameField
        End Get
        Set
            Me.baseTableNameField = value
            Me.RaisePropertyChanged("BaseTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentIDColumn() As String
        Get
            Return Me.parentIDColumnField
        End Get
        Set
            Me.parentIDColumnField = value
            Me.RaisePropertyChanged("ParentIDColumn")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OrderBy() As String
        Get
            Return Me.orderByField
        End Get
        Set
            Me.orderByField = value
            Me.RaisePropertyChanged("OrderBy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Selection settings. SelectionID, a Guid, is always written. The string attributes are written
''' only when not Nothing, and UseInQueryDesigner appears only when it is false.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Public Class CreateSelectionSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private selectionIDField As System.Guid
    
    Private selectionNameField As String
    
    Private descriptionField As String
    
    Private recordTypeNameField As String
    
    ''' <summary>
    ''' The initializer true matches the DefaultValue on UseInQueryDesigner. Both must change
    ''' together so that an absent attribute reads back as the value that caused it to be omitted.
    ''' </summary>
    Private useInQueryDesignerField As Boolean = true
    
    Private groupNameField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SelectionID() As System.Guid
        Get
            Return Me.selectionIDField
        End Get
        Set
            Me.selectionIDField = value
            Me.RaisePropertyChanged("SelectionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SelectionName() As String
        Get
            Return Me.selectionNameField
        End Get
        Set
            Me.selectionNameField = value
            Me.RaisePropertyChanged("SelectionName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    Public Property RecordTypeName() As String
        Get
            Return Me.recordTypeNameField
        End Get
        Set
            Me.recordTypeNameField = value
            Me.RaisePropertyChanged("RecordTypeName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseInQueryDesigner() As Boolean
        Get
            Return Me.useInQueryDesignerField
        End Get
        Set
            Me.useInQueryDesignerField = value
            Me.RaisePropertyChanged("UseInQueryDesigner")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GroupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
            Me.RaisePropertyChanged("GroupName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Has the same two string attributes as NotificationIDMapSetting but is a separate type. The
''' element name comes from the RecordSecurityIDMap property on SQLFunctionSpec, not from this
''' type's name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Public Class RecordSecurityIDMapSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' FromRecordType and ToRecordType are independent attributes. Either one can be Nothing and
    ''' omitted on its own, because the class does not require them as a pair.
    ''' </summary>
    Private fromRecordTypeField As String
    
    Private toRecordTypeField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FromRecordType() As String
        Get
            Return Me.fromRecordTypeField
        End Get
        Set
            Me.fromRecordTypeField = value
            Me.RaisePropertyChanged("FromRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ToRecordType() As String
        Get
            Return Me.toRecordTypeField
        End Get
        Set
            Me.toRecordTypeField = value
            Me.RaisePropertyChanged("ToRecordType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Shaped like RecordSecurityIDMapSetting, but reached only through SQLFunctionSpec's
''' NotificationIDMap property, which supplies its element name. Changing one of these two classes
''' does not change the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_sqlfunction")>  _
Public Class NotificationIDMapSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private fromRecordTypeField As String
    
    Private toRecordTypeField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FromRecordType() As String
        Get
            Return Me.fromRecordTypeField
        End Get
        Set
            Me.fromRecordTypeField = value
            Me.RaisePropertyChanged("FromRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ToRecordType() As String
        Get
            Return Me.toRecordTypeField
        End Get
        Set
            Me.toRecordTypeField = value
            Me.RaisePropertyChanged("ToRecordType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same snapshot-then-invoke pattern as the other standalone classes. Each such class declares
    ''' its own copy, so a change to how notifications are raised must be repeated in each one.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
