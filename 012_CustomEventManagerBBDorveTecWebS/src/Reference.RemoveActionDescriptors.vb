Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
''' makes the IDE open the file as code, not in a designer. Serializable allows runtime
''' serialization in addition to XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveCLRActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The fields hold the values directly. XmlSerializer reads and writes through the public
    ''' properties, so code that sets a field here skips the change notification.
    ''' </summary>
    Private actionIDField As System.Guid
    
    ''' <summary>
    ''' The field starts as Nothing and nothing in the class fills it in, so a new instance writes
    ''' no AssemblyName attribute until a caller assigns one.
    ''' </summary>
    Private assemblyNameField As String
    
    ''' <summary>
    ''' Any text is stored exactly as given, with no trimming or checks. XmlSerializer writes the
    ''' stored text unchanged, escaping only the characters XML reserves.
    ''' </summary>
    Private classNameField As String
    
    ''' <summary>
    ''' With no name given, the XML attribute takes the property name, so renaming the property
    ''' changes the serialized form. Guid is a value type, so this attribute is written on every
    ''' serialization, whether or not it was ever assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            ' Reading a property only returns the field. It raises no event and has no side
            ' effect, so binding code may call it as often as it likes.
            Return Me.actionIDField
        End Get
        Set
            ' Guid is a structure, so the value is copied into the field. Later changes to the
            ' caller's variable do not reach this instance.
            Me.actionIDField = value
            ' The name passed here must match the property name exactly, because listeners
            ' compare it as text. If the property is renamed and this string is not, change
            ' notifications for it stop without any error.
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    ''' <summary>
    ''' A string left as Nothing produces no attribute at all, unlike the Guid attributes, which
    ''' are always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AssemblyName() As String
        Get
            ' Nothing is returned as Nothing. Callers that build names from this value must handle
            ' the unassigned case themselves.
            Return Me.assemblyNameField
        End Get
        Set
            ' Any String, including Nothing, is accepted. Assigning Nothing after a value removes
            ' the attribute from the next serialization and still raises the notification.
            Me.assemblyNameField = value
            Me.RaisePropertyChanged("AssemblyName")
        End Set
    End Property
    
    ''' <summary>
    ''' No attribute name is given, so the attribute is written as ClassName next to AssemblyName on
    ''' the same start tag. Readers do not depend on the order of attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClassName() As String
        Get
            Return Me.classNameField
        End Get
        Set
            ' The field is assigned before the event is raised, as in every setter here. A handler
            ' that reads ClassName back therefore sees the new text.
            Me.classNameField = value
            Me.RaisePropertyChanged("ClassName")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers run synchronously on the thread that calls the setter, and any exception they
    ''' throw surfaces from the setter.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter calls this after the field is stored, so a handler that reads the property
    ''' sees the new value. There is no equality check, so assigning the same value again still
    ''' notifies.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The event is copied into a local before the test. A handler removed on another
        ' thread between the test and the call then cannot turn the call into a
        ' NullReferenceException. PropertyChangedEvent is the backing field Visual Basic
        ' declares for the PropertyChanged event. It is Nothing while nobody subscribes, and
        ' then no event args are allocated.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' The parentheses around the variable do not change the grouping. In Visual Basic, Is
        ' binds tighter than Not, so this reads as Not (propertyChanged Is Nothing).
        If (Not (propertyChanged) Is Nothing) Then
            ' A new PropertyChangedEventArgs is created for each call. The multicast delegate runs
            ' its subscribers in the order they were added. If one throws, the later ones are
            ' skipped and the exception reaches the setter after the field has already changed.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' This class has the same shape as RemoveCLRActionDescriptor but holds two Guid attributes and no
''' child elements, so it serializes as an empty element. That element is named after the containing
''' property, or after the class when it is the root.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveRecordOperationActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both Guid fields begin at the structure's default value. Nothing here requires either to be
    ''' set, or the two to differ.
    ''' </summary>
    Private actionIDField As System.Guid
    
    Private recordOperationIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            ' The event names only ActionID. Setting one property never notifies for the other
            ' property of this class.
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordOperationID() As System.Guid
        Get
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            ' The RecordOperationID setter follows the same store-then-notify order as ActionID.
            ' The name string must be kept equal to the property name by hand.
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    ''' <summary>
    ''' The Implements clause binds this Visual Basic event to
    ''' INotifyPropertyChanged.PropertyChanged. Code holding the object only through the interface
    ''' therefore subscribes to the same delegate list.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class keeps its own copy of this helper, because there is no shared base class. A
    ''' change to how notifications are raised must be repeated in every class. Being Protected, it
    ''' lets derived classes notify for properties they add.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' RemoveAddDataFormActionDescriptor and RemoveShowDataFormActionDescriptor both write ActionID and
''' DataFormID attributes. The XML of one instance alone does not show which class produced it; the
''' element that contains it decides.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveAddDataFormActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionIDField As System.Guid
    
    ''' <summary>
    ''' Like every Guid member here, this field is written even when never assigned. After reading,
    ''' an unset DataFormID cannot be told apart from one set to the default value.
    ''' </summary>
    Private dataFormIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            ' During XmlSerializer reading these setters do run. Outside code can only subscribe
            ' after the serializer returns the object, so outside handlers see none of those
            ' calls.
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormID() As System.Guid
        Get
            Return Me.dataFormIDField
        End Get
        Set
            Me.dataFormIDField = value
            Me.RaisePropertyChanged("DataFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' Runtime serialization, which the Serializable attribute enables, works on fields and
    ''' bypasses the setters. Restoring an object that way raises no PropertyChanged at all.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' RemoveShowDataFormActionDescriptor has the same two-attribute layout as the previous class. Code
''' that handles both must keep the two member lists in step by hand.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveShowDataFormActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionIDField As System.Guid
    
    ''' <summary>
    ''' This holds the Guid written as DataFormID. It is independent of ActionID, and assigning one
    ''' leaves the other untouched.
    ''' </summary>
    Private dataFormIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormID() As System.Guid
        Get
            Return Me.dataFormIDField
        End Get
        Set
            ' Assigning the value the field already holds still raises DataFormID. Handlers that
            ' do expensive work should compare old and new values themselves.
            Me.dataFormIDField = value
            Me.RaisePropertyChanged("DataFormID")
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

''' <summary>
''' RemoveShowPageActionDescriptor is the same two-Guid layout; its second attribute is PageID. No
''' child elements exist, so no Order values are needed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveShowPageActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionIDField As System.Guid
    
    ''' <summary>
    ''' The default value is written until a caller sets it.
    ''' </summary>
    Private pageIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            ' The field is stored first and the event raised second. Reversing these would let
            ' handlers read the old PageID.
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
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

''' <summary>
''' RemoveShowReportActionDescriptor is the same two-Guid layout; its second attribute is ReportID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveShowReportActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionIDField As System.Guid
    
    Private reportIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            ' Only ReportID is announced by this setter. A listener that needs both IDs must read
            ' ActionID separately.
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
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

''' <summary>
''' RemoveStartBusinessProcessActionDescriptor is the same two-Guid layout; its second attribute is
''' BusinessProcessID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class RemoveStartBusinessProcessActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private actionIDField As System.Guid
    
    Private businessProcessIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ActionID() As System.Guid
        Get
            Return Me.actionIDField
        End Get
        Set
            Me.actionIDField = value
            Me.RaisePropertyChanged("ActionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            ' Like the other Guid setters, this accepts any value without checks.
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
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

''' <summary>
''' AlterDashboardSectionDescriptor puts SectionID and DashboardID on the start tag. Its only
''' possible child element is AlterActions, which is written only when it is not Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterDashboardSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The field starts as Nothing and no constructor creates it. A descriptor that was never given
    ''' AlterActions serializes with no child element, and code that reads it must test for Nothing.
    ''' </summary>
    Private alterActionsField As AlterActionsDescriptor
    
    Private sectionIDField As System.Guid
    
    Private dashboardIDField As System.Guid
    
    ''' <summary>
    ''' Order must be given on every element member of a type or on none, or XmlSerializer
    ''' refuses to build the type mapping. XML attributes are exempt because they have no order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            ' Only the reference is stored, so the caller and this descriptor share one
            ' AlterActionsDescriptor. This class does not subscribe to the child's
            ' PropertyChanged, so edits inside the child raise nothing here; only replacing the
            ' whole object does.
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SectionID() As System.Guid
        Get
            Return Me.sectionIDField
        End Get
        Set
            ' SectionID is written on every serialization. Whether it matches a real section is
            ' not checked here.
            Me.sectionIDField = value
            Me.RaisePropertyChanged("SectionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DashboardID() As System.Guid
        Get
            Return Me.dashboardIDField
        End Get
        Set
            Me.dashboardIDField = value
            Me.RaisePropertyChanged("DashboardID")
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

''' <summary>
''' AlterDataFormSectionDescriptor writes up to three optional children in the order
''' ReplaceDataForm, AlterActions, AlterSectionContext, each skipped when it is Nothing, plus the
''' SectionID and DataFormID attributes. For example, with only AlterSectionContext set, the output
''' holds one child element, AlterSectionContext, under a start tag carrying both IDs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterDataFormSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All three reference fields start as Nothing and are independent. Any combination of them may
    ''' be set, including none.
    ''' </summary>
    Private replaceDataFormField As ReplaceDataFormDescriptor
    
    Private alterActionsField As AlterActionsDescriptor
    
    Private alterSectionContextField As AlterSectionContextDescriptor
    
    Private sectionIDField As System.Guid
    
    Private dataFormIDField As System.Guid
    
    ''' <summary>
    ''' Order fixes where this element appears among its siblings. Changing the numbers reorders
    ''' the serialized output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReplaceDataForm() As ReplaceDataFormDescriptor
        Get
            Return Me.replaceDataFormField
        End Get
        Set
            ' The reference is shared with the caller, as with the other child setters. Later
            ' edits to the ReplaceDataFormDescriptor show up in the next serialization without
            ' raising this event.
            Me.replaceDataFormField = value
            Me.RaisePropertyChanged("ReplaceDataForm")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    ''' <summary>
    ''' With Order 2, this element is always written after ReplaceDataForm and AlterActions. Because
    ''' skipped members leave gaps, setting only this property and ReplaceDataForm produces those
    ''' two elements in that order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AlterSectionContext() As AlterSectionContextDescriptor
        Get
            Return Me.alterSectionContextField
        End Get
        Set
            Me.alterSectionContextField = value
            Me.RaisePropertyChanged("AlterSectionContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SectionID() As System.Guid
        Get
            Return Me.sectionIDField
        End Get
        Set
            Me.sectionIDField = value
            Me.RaisePropertyChanged("SectionID")
        End Set
    End Property
    
    ''' <summary>
    ''' DataFormID sits on the start tag with SectionID, whatever children are present.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormID() As System.Guid
        Get
            Return Me.dataFormIDField
        End Get
        Set
            Me.dataFormIDField = value
            Me.RaisePropertyChanged("DataFormID")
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

''' <summary>
''' ReplaceDataFormDescriptor has one attribute and no children, so it serializes as an empty
''' element. Inside AlterDataFormSectionDescriptor that element is named ReplaceDataForm.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ReplaceDataFormDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The default value is written when unassigned, because this is the only member and it is a
    ''' Guid.
    ''' </summary>
    Private newDataFormIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NewDataFormID() As System.Guid
        Get
            Return Me.newDataFormIDField
        End Get
        Set
            ' Notification follows the same store-then-raise order as every other setter.
            Me.newDataFormIDField = value
            Me.RaisePropertyChanged("NewDataFormID")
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

''' <summary>
''' AlterSectionContextDescriptor is a wrapper whose only content is one SectionContext child
''' element. It has no attributes, so an instance with SectionContext set to Nothing serializes as
''' an empty element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterSectionContextDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The field holds a reference shared with whoever assigned it. Changes to the inner Item raise
    ''' the event on the SectionContext object, not on this wrapper.
    ''' </summary>
    Private sectionContextField As SectionContext
    
    ''' <summary>
    ''' Order 0 on the single element meets the all-or-none rule without affecting layout.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SectionContext() As SectionContext
        Get
            Return Me.sectionContextField
        End Get
        Set
            Me.sectionContextField = value
            Me.RaisePropertyChanged("SectionContext")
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

''' <summary>
''' This type is qualified by bb_dorvetec_commontypes, not bb_dorvetec_pagedefinition. Its child
''' elements therefore carry the common-types namespace even when nested inside a page
''' definition descriptor.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SectionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The field is typed Object, so the compiler cannot restrict what is stored. Only PageContext,
    ''' PageExpressionFieldContext, ExpressionContext or Nothing have an element mapping.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' The three element mappings share Order 0, so they form a choice: exactly one of
    ''' PageContextID, PageExpressionField or Expression is written, chosen by the runtime type
    ''' of Item. Reading works the other way round, and the element name decides which of the
    ''' three types is created.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' The value comes back as Object. Callers must test it with TypeOf and convert it
            ' before using members of the three context types.
            Return Me.itemField
        End Get
        Set
            ' The setter stores any object without a type check. A value of a type outside the
            ' three mappings is accepted here, but XmlSerializer throws InvalidOperationException
            ' when writing it. Setting an ExpressionContext, for example, produces a child element
            ' named Expression, and Nothing produces no child.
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

''' <summary>
''' AlterDataListSectionDescriptor writes up to four optional children in the order ReplaceDataList,
''' AlterActions, AlterRenderStyle, AlterSectionContext, plus the SectionID and DataListID
''' attributes. With only AlterActions and AlterSectionContext set, the output holds those two
''' elements in that order, at positions 1 and 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class AlterDataListSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private replaceDataListField As ReplaceDataListDescriptor
    
    Private alterActionsField As AlterActionsDescriptor
    
    ''' <summary>
    ''' The field starts as Nothing, so no AlterRenderStyle element appears until one is assigned.
    ''' </summary>
    Private alterRenderStyleField As AlterRenderStyleDescriptor
    
    Private alterSectionContextField As AlterSectionContextDescriptor
    
    Private sectionIDField As System.Guid
    
    Private dataListIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReplaceDataList() As ReplaceDataListDescriptor
        Get
            Return Me.replaceDataListField
        End Get
        Set
            ' Replacing this reference raises ReplaceDataList, but changing NewDataListID inside
            ' the existing child raises only the child's own event.
            Me.replaceDataListField = value
            Me.RaisePropertyChanged("ReplaceDataList")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AlterRenderStyle() As AlterRenderStyleDescriptor
        Get
            Return Me.alterRenderStyleField
        End Get
        Set
            ' The setter stores the reference without copying it and announces AlterRenderStyle.
            Me.alterRenderStyleField = value
            Me.RaisePropertyChanged("AlterRenderStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 3 here but Order 2 in AlterDataFormSectionDescriptor. Code that builds or compares
    ''' either XML layout must follow the order of its own type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AlterSectionContext() As AlterSectionContextDescriptor
        Get
            Return Me.alterSectionContextField
        End Get
        Set
            Me.alterSectionContextField = value
            Me.RaisePropertyChanged("AlterSectionContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SectionID() As System.Guid
        Get
            Return Me.sectionIDField
        End Get
        Set
            Me.sectionIDField = value
            Me.RaisePropertyChanged("SectionID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            ' DataListID is written next to SectionID on the start tag, whether or not any child
            ' element is present.
            Me.RaisePropertyChanged("DataListID")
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

''' <summary>
''' ReplaceDataListDescriptor mirrors ReplaceDataFormDescriptor. Its one NewDataListID attribute
''' appears on an empty ReplaceDataList element inside AlterDataListSectionDescriptor.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Public Class ReplaceDataListDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The field is always written, holding the default value until set.
    ''' </summary>
    Private newDataListIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NewDataListID() As System.Guid
        Get
            Return Me.newDataListIDField
        End Get
        Set
            Me.newDataListIDField = value
            Me.RaisePropertyChanged("NewDataListID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The same local-copy test as in the other classes keeps an unsubscribed object from
    ''' allocating event args.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
