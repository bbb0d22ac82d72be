' Defines XML-serializable data classes that describe custom section methods, record operations
' with their parameter values, and the event to run after an action, and each class raises
' PropertyChanged whenever one of its properties is set. ExecuteRecordOperationActionDescriptor is
' the widest type. Its ParameterValues hold ParameterValueDescriptor items, each wrapping a
' ParameterValueContext whose Item holds one of four types, and its PostActionEvent holds an Item
' of one of six event types. GoToPageEvent nests a further choice among four navigation targets.
' Every setter stores the value first and notifies second, so handlers see the new value. With
' Option Strict on, callers must cast the Object-typed Item properties explicitly before using
' them.
Option Strict On
Option Explicit On

Imports System


''' <summary>
''' The namespace bb_dorvetec_commontypes and the element and attribute names form the XML contract
''' with the service. Renaming a property renames its XML node unless an explicit name is given.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ExecuteCustomSectionMethodDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the first child element (Order 0). A Nothing value is left out of the XML, and an
    ''' absent element leaves this Nothing on read.
    ''' </summary>
    Private actionContextField As ActionContext
    
    ''' <summary>
    ''' Serialized as the Method attribute of the descriptor element rather than as a child element,
    ''' and a Nothing value writes no attribute.
    ''' </summary>
    Private methodField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As ActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            ' The field is assigned before the notification, so a handler that reads ActionContext
            ' back gets the new object. No equality check is made, so assigning the same instance
            ' again still raises the event.
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Method() As String
        Get
            Return Me.methodField
        End Get
        Set
            ' The string goes into the attribute text as is, and the XML writer escapes any markup
            ' characters, so the value needs no encoding by the caller.
            Me.methodField = value
            Me.RaisePropertyChanged("Method")
        End Set
    End Property
    
    ''' <summary>
    ''' Declaring the event makes Visual Basic create the hidden PropertyChangedEvent delegate field
    ''' that RaisePropertyChanged reads, and AddHandler and RemoveHandler combine handlers into that
    ''' field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so only this class or a subclass can raise the event. The name passed must match
    ''' the property name exactly, or binding clients listening for that name will not refresh.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local first means a handler removed on another thread
        ' between the check and the call cannot turn the invocation into a null reference.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and the call is skipped, which is the case
        ' while XmlSerializer fills a freshly created instance.
        If (Not (propertyChanged) Is Nothing) Then
            ' Invokes every subscribed handler in turn with this instance as sender. An exception
            ' from a handler propagates out of the property setter after the field has already
            ' changed.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ExecuteRecordOperationActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Element Order 0 of the record operation descriptor. Every element property here carries an
    ''' Order from 0 to 3, and XmlSerializer rejects a class where only some elements carry one, so
    ''' any new element needs an Order too.
    ''' </summary>
    Private actionContextField As ActionContext
    
    ''' <summary>
    ''' Written as a ParameterValues wrapper element holding one ParameterValue child per array
    ''' entry, in array order. A Nothing array omits the wrapper, while an empty array writes an
    ''' empty wrapper, so the two read back differently.
    ''' </summary>
    Private parameterValuesField() As ParameterValueDescriptor
    
    ''' <summary>
    ''' Holds the follow-up event as element Order 2, and its Item decides which single event
    ''' element is written inside it.
    ''' </summary>
    Private postActionEventField As PostActionEvent
    
    ''' <summary>
    ''' An enum written as element Order 3 by its member name. Being a value type, it is always
    ''' written, even when left at its default.
    ''' </summary>
    Private allowsMultiSelectField As RecordOperationMultiSelectOption
    
    ''' <summary>
    ''' Written as the RecordOperationID attribute in Guid text form. As a value type with no
    ''' DefaultValue, it appears on every serialized instance.
    ''' </summary>
    Private recordOperationIDField As System.Guid
    
    ''' <summary>
    ''' The True initializer must stay equal to DefaultValue(true) on ShowPrompt. XmlSerializer
    ''' omits the attribute when the value is True, and a reader that finds no attribute leaves this
    ''' initializer in place.
    ''' </summary>
    Private showPromptField As Boolean = True
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As ActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", IsNullable:=false)>  _
    Public Property ParameterValues() As ParameterValueDescriptor()
        Get
            Return Me.parameterValuesField
        End Get
        Set
            ' The array reference is stored as given, so later changes the caller makes to its
            ' elements alter this descriptor without raising PropertyChanged.
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property PostActionEvent() As PostActionEvent
        Get
            Return Me.postActionEventField
        End Get
        Set
            ' The wrapper is stored by reference. Changing its Item later raises PropertyChanged
            ' on the wrapper, not on this descriptor.
            Me.postActionEventField = value
            Me.RaisePropertyChanged("PostActionEvent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AllowsMultiSelect() As RecordOperationMultiSelectOption
        Get
            Return Me.allowsMultiSelectField
        End Get
        Set
            Me.allowsMultiSelectField = value
            Me.RaisePropertyChanged("AllowsMultiSelect")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordOperationID() As System.Guid
        Get
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ShowPrompt() As Boolean
        Get
            ' For example, ShowPrompt = False writes ShowPrompt="false" and reads back False.
            ' ShowPrompt = True writes nothing and reads back True through the field initializer.
            Return Me.showPromptField
        End Get
        Set
            Me.showPromptField = value
            Me.RaisePropertyChanged("ShowPrompt")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ParameterValueDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The parameter's value, written as child element Order 0. The concrete kind of value lives
    ''' one level deeper, in ParameterValueContext.Item.
    ''' </summary>
    Private valueField As ParameterValueContext
    
    ''' <summary>
    ''' Written as the ID attribute, and Nothing writes no attribute.
    ''' </summary>
    Private idField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As ParameterValueContext
        Get
            Return Me.valueField
        End Get
        Set
            ' Replacing the context raises Value here, while later changes to the context's Item
            ' raise only on the ParameterValueContext itself, so a listener that needs both must
            ' subscribe at each level.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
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
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ParameterValueContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds one of four types, each tied to its own element name. Exactly one child element is
    ''' written, and on read the element name alone tells XmlSerializer which type to create.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SectionField", GetType(SectionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Callers test the result with TypeOf before casting. For example, an object read from
            ' a PageContextID element comes back as a PageContext, because the element name
            ' differs from the type name.
            Return Me.itemField
        End Get
        Set
            ' Any object is accepted here, but serializing an Item whose runtime type is not one
            ' of the four listed makes XmlSerializer throw InvalidOperationException. The check
            ' happens only at serialization, not in this setter.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class PostActionEvent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the single event to run after the action, and its runtime type picks the element name.
    ''' For example, a RefreshPageEvent is written as RefreshPage and a GoToPageEvent as GoToPage.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("GoToPage", GetType(GoToPageEvent), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RefreshSection", GetType(RefreshSectionEvent), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CustomSectionMethod", GetType(CustomSectionMethod), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RefreshShellNavigation", GetType(RefreshShellNavigation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RefreshOtherSections", GetType(RefreshOtherSections), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("RefreshPage", GetType(RefreshPageEvent), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Nothing writes no child element, so the PostActionEvent element is then empty and
            ' reads back with Item still Nothing.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToPageEvent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the navigation target, and a ShowPageActionDescriptor is written as SpecificPage. A
    ''' GoToHomePage or GoToPreviousPage carries no data, so its empty element is the whole message.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Paired with DefaultValue(false): False is omitted from the XML, and a missing attribute
    ''' leaves this False initializer in place, so the two must change together.
    ''' </summary>
    Private refreshShellNavigationField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Home", GetType(GoToHomePage), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("FunctionalArea", GetType(GoToFunctionalAreaPage), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SpecificPage", GetType(ShowPageActionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PreviousPage", GetType(GoToPreviousPage), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Callers cast after a TypeOf check. For example, a GoToFunctionalAreaPage read back
            ' from a FunctionalArea element exposes its FunctionalAreaID only after the cast.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RefreshShellNavigation() As Boolean
        Get
            Return Me.refreshShellNavigationField
        End Get
        Set
            Me.refreshShellNavigationField = value
            Me.RaisePropertyChanged("RefreshShellNavigation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class CustomSectionMethod
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The method name as an attribute, and the only data this event element carries. Nothing
    ''' writes an empty CustomSectionMethod element.
    ''' </summary>
    Private methodField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Method() As String
        Get
            Return Me.methodField
        End Get
        Set
            Me.methodField = value
            Me.RaisePropertyChanged("Method")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshShellNavigation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This type has no properties, so RaisePropertyChanged is never called from within it. Its
    ''' instances serialize as an empty RefreshShellNavigation element inside PostActionEvent, which
    ''' is separate from the Boolean RefreshShellNavigation attribute on the other event types.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshOtherSections
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each Guid becomes a SectionID child inside a Sections wrapper at element Order 0. For
    ''' example, two Guids give two SectionID elements in array order, and Nothing omits the
    ''' wrapper.
    ''' </summary>
    Private sectionsField() As System.Guid
    
    ''' <summary>
    ''' Same default pairing as the other RefreshShellNavigation attributes: True is written as an
    ''' attribute, while False is dropped and restored by this initializer on read.
    ''' </summary>
    Private refreshShellNavigationField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SectionID", IsNullable:=false)>  _
    Public Property Sections() As System.Guid()
        Get
            Return Me.sectionsField
        End Get
        Set
            ' The array is kept by reference, so replacing an entry in place raises no
            ' PropertyChanged, while assigning a new array does.
            Me.sectionsField = value
            Me.RaisePropertyChanged("Sections")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RefreshShellNavigation() As Boolean
        Get
            Return Me.refreshShellNavigationField
        End Get
        Set
            Me.refreshShellNavigationField = value
            Me.RaisePropertyChanged("RefreshShellNavigation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshPageEvent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only data of RefreshPageEvent. An instance left at False serializes as a bare
    ''' RefreshPage element with no attributes.
    ''' </summary>
    Private refreshShellNavigationField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RefreshShellNavigation() As Boolean
        Get
            Return Me.refreshShellNavigationField
        End Get
        Set
            Me.refreshShellNavigationField = value
            Me.RaisePropertyChanged("RefreshShellNavigation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshSectionEvent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' As in RefreshPageEvent, a False value yields a bare RefreshSection element, and that bare
    ''' element reads back as False.
    ''' </summary>
    Private refreshShellNavigationField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RefreshShellNavigation() As Boolean
        Get
            Return Me.refreshShellNavigationField
        End Get
        Set
            Me.refreshShellNavigationField = value
            Me.RaisePropertyChanged("RefreshShellNavigation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToHomePage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' No data members. A GoToHomePage instance is written as an empty Home element inside
    ''' GoToPageEvent, and reading that element creates a new instance with nothing to set.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToFunctionalAreaPage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the FunctionalAreaID attribute of the FunctionalArea element, and always written
    ''' because Guid is a value type.
    ''' </summary>
    Private functionalAreaIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FunctionalAreaID() As System.Guid
        Get
            Return Me.functionalAreaIDField
        End Get
        Set
            Me.functionalAreaIDField = value
            Me.RaisePropertyChanged("FunctionalAreaID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Child element Order 0. When this object sits in GoToPageEvent.Item, it is written under the
    ''' SpecificPage element name with this ActionContext nested inside it.
    ''' </summary>
    Private actionContextField As ActionContext
    
    ''' <summary>
    ''' PageID and TabID are both attributes, so their declaration order does not affect element
    ''' ordering, and each is always written because Guid is a value type.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As ActionContext
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToPreviousPage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Like GoToHomePage, this type carries no data, so the PreviousPage element name inside
    ''' GoToPageEvent is the whole instruction.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Follows the same notification pattern as the other types but is never called from within
    ''' this class, since the class has no setters. A subclass could still call it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
