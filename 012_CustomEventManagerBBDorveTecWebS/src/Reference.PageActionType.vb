' Defines the object model for one page action and the action descriptors it can carry, laid out
' so that XmlSerializer can read and write them as page-definition XML. Every class keeps its
' values in private fields behind properties. Each setter assigns the field and then calls
' RaisePropertyChanged, so a bound editor hears each change by property name. PageActionType holds
' one action choice in Item, such as an ExecuteCLRActionDescriptor, which nests a
' ScriptIdentifier, an ActionContext and a PostActionEvent. ActionContext in turn holds one
' context choice plus an optional IDMapperDescriptor, while serialization attributes decide
' element versus attribute, child order, element names and which default values are left out.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.ServiceModel


''' <summary>
''' One toolbar or menu action in a page definition, written in the bb_dorvetec_pagedefinition
''' namespace. XmlSerializer rejects a class where only some element members carry an Order
''' value, so any new element property added here needs one too. Attribute members take no Order
''' and are written in no fixed sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PageActionType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as Nothing, so a newly built action writes no action element at all until Item is
    ''' assigned.
    ''' </summary>
    Private itemField As Object
    
    Private helpKeyField As String
    
    ''' <summary>
    ''' Guid is a value type and cannot be Nothing, and ID has no DefaultValue, so an ID attribute
    ''' is written for every serialized action whether or not ID was ever set.
    ''' </summary>
    Private idField As System.Guid
    
    Private captionField As String
    
    ''' <summary>
    ''' Each initializer from here on matches its property's DefaultValueAttribute. A fresh action
    ''' therefore writes none of these attributes, and when XML is read without one of them, the
    ''' field simply keeps its initial value.
    ''' </summary>
    Private showCaptionOnToolbarField As Boolean = true
    
    Private imageKeyField As String = ""
    
    Private toolTipTextField As String = ""
    
    ''' <summary>
    ''' DefaultAction, Visible, Enabled and AppendSeparator are strings, not Booleans, and nothing
    ''' here checks their text. The default test is an exact string comparison, so Visible set to
    ''' "true" in lowercase does not equal the default "True" and is written out.
    ''' </summary>
    Private defaultActionField As String = "False"
    
    Private visibleField As String = "True"
    
    Private enabledField As String = "True"
    
    Private appendSeparatorField As String = "False"
    
    ''' <summary>
    ''' With no initializer and no DefaultValue, LinkFieldID is omitted only while it is Nothing;
    ''' once set, even to an empty string, the attribute is written.
    ''' </summary>
    Private linkFieldIDField As String
    
    ''' <summary>
    ''' Both resource keys start empty. An empty key matches the default and is dropped, and Nothing
    ''' is dropped too, so either form reads back as the empty string from the initializer.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private toolTipResourceKeyField As String = ""
    
    ''' <summary>
    ''' XmlSerializer picks the element name from the runtime type of the value, so assigning an
    ''' object whose type is not listed here fails when serializing, and Nothing writes no
    ''' element. ActionGroup has no Namespace argument, so it is written in this class's
    ''' bb_dorvetec_pagedefinition namespace while the other eight use bb_dorvetec_commontypes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("StartBusinessProcess", GetType(StartBusinessProcessAction), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteCustomSectionMethod", GetType(ExecuteCustomSectionMethodDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteCLRAction", GetType(ExecuteCLRActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(ShowDataFormActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowPage", GetType(ShowPageActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowAddDataForm", GetType(ShowAddDataFormActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ActionGroup", GetType(ActionGroup), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowReport", GetType(ShowReportActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExecuteRecordOperation", GetType(ExecuteRecordOperationActionDescriptor), [Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' The notification follows the assignment so a handler reading Item already sees the
            ' new value; it fires on every set, even when the value has not changed.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 puts HelpKey after whichever action element Item writes, because all the Item
    ''' choices share Order 0; a Nothing HelpKey writes no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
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
    ''' Caption has no default, so any non-Nothing value is written, including an empty string.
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
    
    ''' <summary>
    ''' With a Boolean default of true, only False is written, as ShowCaptionOnToolbar="false"; True
    ''' leaves the attribute out entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ShowCaptionOnToolbar() As Boolean
        Get
            Return Me.showCaptionOnToolbarField
        End Get
        Set
            Me.showCaptionOnToolbarField = value
            Me.RaisePropertyChanged("ShowCaptionOnToolbar")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty ImageKey is left out of the XML, as is Nothing. In both cases a later read leaves
    ''' the field at its empty-string initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ToolTipText() As String
        Get
            Return Me.toolTipTextField
        End Get
        Set
            Me.toolTipTextField = value
            Me.RaisePropertyChanged("ToolTipText")
        End Set
    End Property
    
    ''' <summary>
    ''' On reading, the attribute text is stored exactly as it appears. A value of "false" stays
    ''' lowercase and, since it differs from "False", is written back on the next save.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("False")>  _
    Public Property DefaultAction() As String
        Get
            Return Me.defaultActionField
        End Get
        Set
            Me.defaultActionField = value
            Me.RaisePropertyChanged("DefaultAction")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("True")>  _
    Public Property Visible() As String
        Get
            Return Me.visibleField
        End Get
        Set
            Me.visibleField = value
            Me.RaisePropertyChanged("Visible")
        End Set
    End Property
    
    ''' <summary>
    ''' Enabled follows the same rule as Visible: only text that differs from "True" by an exact
    ''' comparison appears in the output.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkFieldID() As String
        Get
            Return Me.linkFieldIDField
        End Get
        Set
            Me.linkFieldIDField = value
            Me.RaisePropertyChanged("LinkFieldID")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ToolTipResourceKey() As String
        Get
            Return Me.toolTipResourceKeyField
        End Get
        Set
            Me.toolTipResourceKeyField = value
            Me.RaisePropertyChanged("ToolTipResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is attached, so setters work on
    ''' instances that nobody is listening to.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each call builds a new PropertyChangedEventArgs carrying the literal name passed in. Binding
    ''' code matches that string against the property it watches, so renaming a property means
    ''' changing its string in the setter too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Written inside PageActionType as the ExecuteCLRAction element. Its four child elements come out
''' in Order 0 to 3: ComponentIdentifier, ScriptIdentifier, ActionContext, PostActionEvent. A child
''' left as Nothing is skipped without changing the order of the rest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ExecuteCLRActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private componentIdentifierField As ComponentIdentifier
    
    Private scriptIdentifierField As ScriptIdentifier
    
    Private actionContextField As ActionContext
    
    Private postActionEventField As PostActionEvent
    
    ''' <summary>
    ''' A new element property here must also take an Order value, and that value decides where it
    ''' falls among these four in the written sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ComponentIdentifier() As ComponentIdentifier
        Get
            Return Me.componentIdentifierField
        End Get
        Set
            Me.componentIdentifierField = value
            Me.RaisePropertyChanged("ComponentIdentifier")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ScriptIdentifier() As ScriptIdentifier
        Get
            Return Me.scriptIdentifierField
        End Get
        Set
            Me.scriptIdentifierField = value
            Me.RaisePropertyChanged("ScriptIdentifier")
        End Set
    End Property
    
    ''' <summary>
    ''' ActionContext is written third, after the script element; Nothing omits it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ActionContext() As ActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property PostActionEvent() As PostActionEvent
        Get
            Return Me.postActionEventField
        End Get
        Set
            Me.postActionEventField = value
            Me.RaisePropertyChanged("PostActionEvent")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Written as the ScriptIdentifier child of ExecuteCLRActionDescriptor. It mixes four ordered child
''' elements with the Url and ObjectName attributes, and those attributes go on the start tag no
''' matter where they are declared in the class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifier
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private staticParametersField As ParameterValueObjectList
    
    Private resourceStringsField() As ResourceString
    
    Private dependenciesField() As ScriptIdentifierDependency
    
    Private allowsMultiSelectField As ScriptIdentifierMultiSelectOption
    
    Private urlField As String
    
    Private objectNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property StaticParameters() As ParameterValueObjectList
        Get
            Return Me.staticParametersField
        End Get
        Set
            Me.staticParametersField = value
            Me.RaisePropertyChanged("StaticParameters")
        End Set
    End Property
    
    ''' <summary>
    ''' A wrapped array: the ResourceStrings element holds one ResourceString element per entry,
    ''' named after the class because no item name is given. A Nothing array writes no wrapper,
    ''' while an empty array writes an empty ResourceStrings element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property ResourceStrings() As ResourceString()
        Get
            Return Me.resourceStringsField
        End Get
        Set
            Me.resourceStringsField = value
            Me.RaisePropertyChanged("ResourceStrings")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries are renamed to Dependency, so each one is written as a Dependency element inside the
    ''' Dependencies wrapper rather than under the class name ScriptIdentifierDependency.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Dependency", IsNullable:=false)>  _
    Public Property Dependencies() As ScriptIdentifierDependency()
        Get
            Return Me.dependenciesField
        End Get
        Set
            Me.dependenciesField = value
            Me.RaisePropertyChanged("Dependencies")
        End Set
    End Property
    
    ''' <summary>
    ''' ScriptIdentifierMultiSelectOption has no data members. Any non-Nothing value therefore
    ''' writes an empty AllowsMultiSelect element, Nothing writes none, and the presence of the
    ''' element is all it records.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AllowsMultiSelect() As ScriptIdentifierMultiSelectOption
        Get
            Return Me.allowsMultiSelectField
        End Get
        Set
            Me.allowsMultiSelectField = value
            Me.RaisePropertyChanged("AllowsMultiSelect")
        End Set
    End Property
    
    ''' <summary>
    ''' Url and ObjectName are attributes of the ScriptIdentifier element; either one is omitted
    ''' while it is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
            Me.RaisePropertyChanged("Url")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One entry in ScriptIdentifier.ResourceStrings. Name and ResourceKey become attributes of the
''' ResourceString element, and Value becomes its single Value child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ResourceString
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    Private nameField As String
    
    Private resourceKeyField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    ''' <summary>
    ''' Name and ResourceKey have no defaults, so each is written whenever it is not Nothing.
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ResourceKey() As String
        Get
            Return Me.resourceKeyField
        End Get
        Set
            Me.resourceKeyField = value
            Me.RaisePropertyChanged("ResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One entry in ScriptIdentifier.Dependencies, written as a Dependency element whose only content
''' is its Url attribute. A Nothing Url leaves that element with no attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifierDependency
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private urlField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
            Me.RaisePropertyChanged("Url")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' An instance carries no values and serializes as an empty element. Its only meaning comes from
''' whether the containing AllowsMultiSelect property is set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifierMultiSelectOption
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The third child of ExecuteCLRActionDescriptor: one context choice in Item, followed by an
''' optional IDMapperDescriptor element at Order 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' While this is Nothing, no context element is written, but IDMapperDescriptor can still be
    ''' written on its own.
    ''' </summary>
    Private itemField As Object
    
    Private iDMapperDescriptorField As IDMapperDescriptor
    
    ''' <summary>
    ''' As with PageActionType.Item, the runtime type picks the element name, and unlisted types
    ''' fail to serialize. A PageContext value writes PageContextID, which is not its class
    ''' name. All five are written in this class's bb_dorvetec_commontypes namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SectionField", GetType(SectionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SearchListReturnValue", GetType(SearchListDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 keeps the mapper element after the context choice; Nothing omits it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property IDMapperDescriptor() As IDMapperDescriptor
        Get
            Return Me.iDMapperDescriptorField
        End Get
        Set
            Me.iDMapperDescriptorField = value
            Me.RaisePropertyChanged("IDMapperDescriptor")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' XmlText makes Value the element's text content. A Value of abc writes an Expression element
''' containing just abc with no child elements, and a Nothing Value leaves the Expression element
''' empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ExpressionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has no members. Choosing PageContext for ActionContext.Item writes an empty PageContextID
''' element, so the choice of element is the whole message.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class PageContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same shape as ExpressionContext, but it is written as PageExpressionField, with Value as the
''' element's text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class PageExpressionFieldContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same text-only shape, written as SectionField. Because all three text contexts hold one string
''' each, only the element name decides which class is created on reading.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SectionFieldContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The optional second child of ActionContext, made only of attributes. IDMapperID is written for
''' every instance, while SourceIDValueSource, ErrorMessage and ErrorMessageResourceKey are left out
''' when they hold their defaults.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class IDMapperDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDMapperIDField As System.Guid
    
    ''' <summary>
    ''' The initializer matches the DefaultValue of AppUserID, so a fresh descriptor omits
    ''' SourceIDValueSource, and any other value is written.
    ''' </summary>
    Private sourceIDValueSourceField As IDMapperSourceIDValueSource = IDMapperSourceIDValueSource.AppUserID
    
    ''' <summary>
    ''' The error message and its resource key both start empty and are omitted from the XML when
    ''' empty or Nothing, so a read without them yields empty strings.
    ''' </summary>
    Private errorMessageField As String = ""
    
    Private errorMessageResourceKeyField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDMapperID() As System.Guid
        Get
            Return Me.iDMapperIDField
        End Get
        Set
            Me.iDMapperIDField = value
            Me.RaisePropertyChanged("IDMapperID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(IDMapperSourceIDValueSource.AppUserID)>  _
    Public Property SourceIDValueSource() As IDMapperSourceIDValueSource
        Get
            Return Me.sourceIDValueSourceField
        End Get
        Set
            Me.sourceIDValueSourceField = value
            Me.RaisePropertyChanged("SourceIDValueSource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
            Me.RaisePropertyChanged("ErrorMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ErrorMessageResourceKey() As String
        Get
            Return Me.errorMessageResourceKeyField
        End Get
        Set
            Me.errorMessageResourceKeyField = value
            Me.RaisePropertyChanged("ErrorMessageResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class here inherits directly from Object and declares its own event and raiser, so any
    ''' change to how notifications are sent must be repeated in every class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
