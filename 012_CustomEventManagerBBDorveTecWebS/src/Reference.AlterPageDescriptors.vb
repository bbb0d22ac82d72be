' Classes here are plain data holders that XmlSerializer maps to and from XML. One tree describes
' changes to existing pages, and the other describes a prompt whose text may come from a resource
' key with arguments. Reading starts at AlterExistingPagesDescriptor: each AlterPage entry names a
' page by PageID and carries a summary section, action groups, tabs and forms to add. Summary
' section items lead to AlterActionsDescriptor, which nests back into itself through
' AlterActionGroupDescriptor. Every class keeps each value in a private field behind a property
' whose setter stores the value first and then calls RaisePropertyChanged, so
' INotifyPropertyChanged listeners see the new value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Partial Public Class StandardPrompt
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' StandardPrompt goes out in the bb_dorvetec_recordoperation namespace. PromptData is its
    ''' only child element, and Text and TextResourceKey are attributes. Attributes carry no
    ''' Order because XmlSerializer sequences only child elements.
    ''' </summary>
    Private promptDataField As PromptData
    
    ''' <summary>
    ''' This field has no initializer and no DefaultValue, so a Nothing value leaves the Text
    ''' attribute out of the output, and an attribute present in the document overwrites it on
    ''' reading.
    ''' </summary>
    Private textField As String
    
    ''' <summary>
    ''' The field starts as an empty string to agree with DefaultValue("") on TextResourceKey. The
    ''' serializer then omits the attribute for a fresh object, and a document without the attribute
    ''' reads back as "". If only one of the two changed, round trips would differ: with an
    ''' initializer of Nothing, an absent attribute would read back as Nothing while "" would still
    ''' be left unwritten.
    ''' </summary>
    Private textResourceKeyField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PromptData() As PromptData
        Get
            ' Returns the stored reference, so edits made through it raise PropertyChanged on that
            ' PromptData, not on this StandardPrompt.
            Return Me.promptDataField
        End Get
        Set
            ' The value is assigned before the event is raised, so a handler that reads PromptData
            ' inside the event sees the new object.
            Me.promptDataField = value
            ' The event fires on every set, even when the same value is assigned again. The string
            ' must match the property name exactly, because listeners compare it to find which
            ' property changed.
            Me.RaisePropertyChanged("PromptData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            ' The value is stored as given, with no trimming or validation, and Nothing is
            ' accepted.
            Me.textField = value
            Me.RaisePropertyChanged("Text")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TextResourceKey() As String
        Get
            ' A fresh instance returns "" here, not Nothing, because of the field initializer.
            Return Me.textResourceKeyField
        End Get
        Set
            Me.textResourceKeyField = value
            ' Raised even when the new key equals the old one.
            Me.RaisePropertyChanged("TextResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copies the event's backing delegate into a local first, so a handler removed on another
        ' thread between the check and the call cannot turn the delegate into Nothing partway
        ' through.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the backing delegate is Nothing, and the method returns without
        ' doing anything.
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' The sender is this instance, so one handler attached to several objects can tell
            ' which one changed. Each call allocates a new arguments object.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class PromptData
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing and an empty array serialize differently. Nothing writes no Arguments element at
    ''' all, while a zero-length array writes an empty Arguments wrapper. Within the wrapper each
    ''' string becomes an Argument element.
    ''' </summary>
    Private argumentsField() As String
    
    ''' <summary>
    ''' Its content is written through SPCatalogImplementation's own mapping. A Nothing value leaves
    ''' the Provider element out.
    ''' </summary>
    Private providerField As SPCatalogImplementation
    
    ''' <summary>
    ''' Follows the same "" initializer and DefaultValue("") pairing as TextResourceKey, so an empty
    ''' parameter is neither written nor lost on reading.
    ''' </summary>
    Private textResourceKeyParameterField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Argument", IsNullable:=false)>  _
    Public Property Arguments() As String()
        Get
            ' Returns the live array. Replacing an entry in it changes this object without raising
            ' PropertyChanged; only assigning an array through the setter does.
            Return Me.argumentsField
        End Get
        Set
            Me.argumentsField = value
            ' Assigning a new array raises the event once, whatever the array's length.
            Me.RaisePropertyChanged("Arguments")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Provider() As SPCatalogImplementation
        Get
            ' Hands out the same instance that will be serialized, so changes made through it show
            ' up in the output.
            Return Me.providerField
        End Get
        Set
            Me.providerField = value
            ' The name passed must stay in step with the property name if the property is renamed.
            Me.RaisePropertyChanged("Provider")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TextResourceKeyParameter() As String
        Get
            ' A fresh instance returns "" here, matching the DefaultValue that keeps the attribute
            ' out of the output.
            Return Me.textResourceKeyParameterField
        End Get
        Set
            Me.textResourceKeyParameterField = value
            ' Listeners get only the property name, not the old value, so any comparison must keep
            ' its own copy.
            Me.RaisePropertyChanged("TextResourceKeyParameter")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Each class carries its own copy of this null-checked copy-then-invoke sequence, so a
        ' change to the pattern must be repeated in every class. The method is Protected, so only
        ' this class and its subclasses can raise the event.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' Handlers run synchronously on the thread that called the setter, before the setter
            ' returns.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterExistingPagesDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Inside the AlterPages wrapper each entry is written as an AlterPage element. Because items
    ''' are not nullable, Nothing entries produce no element.
    ''' </summary>
    Private alterPagesField() As AlterPageDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AlterPage", IsNullable:=false)>  _
    Public Property AlterPages() As AlterPageDescriptor()
        Get
            ' Returns the array itself, so counting or iterating it reflects the current entries
            ' without copying.
            Return Me.alterPagesField
        End Get
        Set
            Me.alterPagesField = value
            ' Raised only when a whole array is assigned, not when one page descriptor in it
            ' changes.
            Me.RaisePropertyChanged("AlterPages")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterPageDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single optional summary section. A Nothing value omits its element.
    ''' </summary>
    Private alterPageSummarySectionField As AlterPageSummarySectionDescriptor
    
    Private alterPageActionGroupsField() As AlterPageActionGroupDescriptor
    
    Private alterTabsField As AlterTabsDescriptor
    
    ''' <summary>
    ''' Written after AlterTabs and kept separate from AlterPageActionGroups, so both kinds of group
    ''' can appear on one page with their own element names.
    ''' </summary>
    Private alterOrAddPageActionGroupsField() As AlterOrAddPageActionGroupDescriptor
    
    ''' <summary>
    ''' No item name is given for this array, so each entry takes its element name from the
    ''' PageExpressionForm type's mapping.
    ''' </summary>
    Private addPageExpressionFormsField() As PageExpressionForm
    
    ''' <summary>
    ''' Guid is a value type with no DefaultValue here, so PageID is written on every page even if
    ''' never set, and an absent attribute leaves the field at its default.
    ''' </summary>
    Private pageIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterPageSummarySection() As AlterPageSummarySectionDescriptor
        Get
            ' Orders 0 through 4 fix the output sequence: summary section, action groups, tabs,
            ' alter-or-add groups, then forms. A new element member needs its own Order, because
            ' XmlSerializer rejects a type that mixes ordered and unordered element members.
            Return Me.alterPageSummarySectionField
        End Get
        Set
            Me.alterPageSummarySectionField = value
            Me.RaisePropertyChanged("AlterPageSummarySection")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AlterPageActionGroup", IsNullable:=false)>  _
    Public Property AlterPageActionGroups() As AlterPageActionGroupDescriptor()
        Get
            ' The wrapper element is AlterPageActionGroups, and each entry in it is written as
            ' AlterPageActionGroup.
            Return Me.alterPageActionGroupsField
        End Get
        Set
            Me.alterPageActionGroupsField = value
            Me.RaisePropertyChanged("AlterPageActionGroups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AlterTabs() As AlterTabsDescriptor
        Get
            ' A Nothing value omits the AlterTabs element, and the rest of the sequence keeps its
            ' order.
            Return Me.alterTabsField
        End Get
        Set
            Me.alterTabsField = value
            Me.RaisePropertyChanged("AlterTabs")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AlterOrAddPageActionGroup", IsNullable:=false)>  _
    Public Property AlterOrAddPageActionGroups() As AlterOrAddPageActionGroupDescriptor()
        Get
            ' Each entry sits inside an AlterOrAddPageActionGroups wrapper as an
            ' AlterOrAddPageActionGroup element.
            Return Me.alterOrAddPageActionGroupsField
        End Get
        Set
            Me.alterOrAddPageActionGroupsField = value
            Me.RaisePropertyChanged("AlterOrAddPageActionGroups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property AddPageExpressionForms() As PageExpressionForm()
        Get
            Return Me.addPageExpressionFormsField
        End Get
        Set
            Me.addPageExpressionFormsField = value
            ' Raised after the field is replaced, so the old array is no longer reachable through
            ' this object when handlers run.
            Me.RaisePropertyChanged("AddPageExpressionForms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            ' PageID is the only attribute on a page entry; everything else is a child element.
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            ' Setting the same Guid again still raises the event.
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterPageSummarySectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each entry must be one of the five section descriptor types listed on Items. Because the
    ''' array is typed Object, the compiler cannot enforce that. The serializer picks each element
    ''' name from the entry's runtime type: an AlterDataListSectionDescriptor entry is written as
    ''' AlterDataListSection. An entry of any other type makes serialization throw
    ''' InvalidOperationException.
    ''' </summary>
    Private itemsField() As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AlterCustomComponentSection", GetType(AlterCustomComponentSectionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("AlterDashboardSection", GetType(AlterDashboardSectionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("AlterDataFormSection", GetType(AlterDataFormSectionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("AlterDataListSection", GetType(AlterDataListSectionDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("AlterReportSection", GetType(AlterReportSectionDescriptor), Order:=0)>  _
    Public Property Items() As Object()
        Get
            ' All five mappings share Order 0 because they form one choice. Entries of different
            ' kinds may be mixed, keep their array order and are written as sibling elements with
            ' no wrapper.
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            ' Raised only when the whole Items array is assigned.
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterCustomComponentSectionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the action changes for this section. A Nothing value omits the AlterActions element.
    ''' </summary>
    Private alterActionsField As AlterActionsDescriptor
    
    ''' <summary>
    ''' As a Guid attribute with no default, SectionID is written on every instance.
    ''' </summary>
    Private sectionIDField As System.Guid
    
    ''' <summary>
    ''' The string is stored and written as given, and a Nothing value omits the attribute.
    ''' </summary>
    Private assemblyNameField As String
    
    ''' <summary>
    ''' Pairs with AssemblyName to name the component class. It is kept as a plain string, and
    ''' nothing is resolved here.
    ''' </summary>
    Private classNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            ' A fresh instance returns Nothing, because the field has no initializer.
            Return Me.alterActionsField
        End Get
        Set
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SectionID() As System.Guid
        Get
            Return Me.sectionIDField
        End Get
        Set
            Me.sectionIDField = value
            ' Setting SectionID raises the event before any other property changes, so listeners
            ' may see a partly updated object.
            Me.RaisePropertyChanged("SectionID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AssemblyName() As String
        Get
            Return Me.assemblyNameField
        End Get
        Set
            Me.assemblyNameField = value
            Me.RaisePropertyChanged("AssemblyName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClassName() As String
        Get
            Return Me.classNameField
        End Get
        Set
            Me.classNameField = value
            Me.RaisePropertyChanged("ClassName")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterActionsDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' AlterActionGroups alone uses a wrapper element. The other nine arrays use XmlElement, so
    ''' their items appear as repeated sibling elements named after the property: two AddAction
    ''' entries give two consecutive AddAction elements.
    ''' </summary>
    Private alterActionGroupsField() As AlterActionGroupDescriptor
    
    ''' <summary>
    ''' Nothing and an empty array both write no AddAction elements.
    ''' </summary>
    Private addActionField() As AddActionDescriptor
    
    Private removeActionGroupActionField() As RemoveActionGroupActionDescriptor
    
    Private removeCLRActionField() As RemoveCLRActionDescriptor
    
    Private removeRecordOperationActionField() As RemoveRecordOperationActionDescriptor
    
    Private removeAddDataFormActionField() As RemoveAddDataFormActionDescriptor
    
    Private removeShowDataFormActionField() As RemoveShowDataFormActionDescriptor
    
    Private removeShowPageActionField() As RemoveShowPageActionDescriptor
    
    Private removeShowReportActionField() As RemoveShowReportActionDescriptor
    
    ''' <summary>
    ''' Orders 1 to 9 set the output sequence after AlterActionGroups at 0. Elements of one kind
    ''' stay together, so every AddAction element comes before any RemoveActionGroupAction.
    ''' </summary>
    Private removeStartBusinessProcessActionField() As RemoveStartBusinessProcessActionDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AlterActionGroup", IsNullable:=false)>  _
    Public Property AlterActionGroups() As AlterActionGroupDescriptor()
        Get
            ' Each group holds another AlterActionsDescriptor, so nesting continues until a level
            ' has no AlterActionGroups.
            Return Me.alterActionGroupsField
        End Get
        Set
            Me.alterActionGroupsField = value
            Me.RaisePropertyChanged("AlterActionGroups")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AddAction", Order:=1)>  _
    Public Property AddAction() As AddActionDescriptor()
        Get
            Return Me.addActionField
        End Get
        Set
            Me.addActionField = value
            ' The property name string is the singular AddAction even though the property holds an
            ' array.
            Me.RaisePropertyChanged("AddAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveActionGroupAction", Order:=2)>  _
    Public Property RemoveActionGroupAction() As RemoveActionGroupActionDescriptor()
        Get
            Return Me.removeActionGroupActionField
        End Get
        Set
            Me.removeActionGroupActionField = value
            Me.RaisePropertyChanged("RemoveActionGroupAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveCLRAction", Order:=3)>  _
    Public Property RemoveCLRAction() As RemoveCLRActionDescriptor()
        Get
            ' Each entry becomes a RemoveCLRAction element directly under this descriptor's
            ' element.
            Return Me.removeCLRActionField
        End Get
        Set
            Me.removeCLRActionField = value
            Me.RaisePropertyChanged("RemoveCLRAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveRecordOperationAction", Order:=4)>  _
    Public Property RemoveRecordOperationAction() As RemoveRecordOperationActionDescriptor()
        Get
            Return Me.removeRecordOperationActionField
        End Get
        Set
            Me.removeRecordOperationActionField = value
            Me.RaisePropertyChanged("RemoveRecordOperationAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveAddDataFormAction", Order:=5)>  _
    Public Property RemoveAddDataFormAction() As RemoveAddDataFormActionDescriptor()
        Get
            Return Me.removeAddDataFormActionField
        End Get
        Set
            Me.removeAddDataFormActionField = value
            Me.RaisePropertyChanged("RemoveAddDataFormAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveShowDataFormAction", Order:=6)>  _
    Public Property RemoveShowDataFormAction() As RemoveShowDataFormActionDescriptor()
        Get
            Return Me.removeShowDataFormActionField
        End Get
        Set
            Me.removeShowDataFormActionField = value
            Me.RaisePropertyChanged("RemoveShowDataFormAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveShowPageAction", Order:=7)>  _
    Public Property RemoveShowPageAction() As RemoveShowPageActionDescriptor()
        Get
            ' Returns the stored array; assigning a different array must go through the setter to
            ' notify listeners.
            Return Me.removeShowPageActionField
        End Get
        Set
            Me.removeShowPageActionField = value
            Me.RaisePropertyChanged("RemoveShowPageAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveShowReportAction", Order:=8)>  _
    Public Property RemoveShowReportAction() As RemoveShowReportActionDescriptor()
        Get
            Return Me.removeShowReportActionField
        End Get
        Set
            Me.removeShowReportActionField = value
            Me.RaisePropertyChanged("RemoveShowReportAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RemoveStartBusinessProcessAction", Order:=9)>  _
    Public Property RemoveStartBusinessProcessAction() As RemoveStartBusinessProcessActionDescriptor()
        Get
            Return Me.removeStartBusinessProcessActionField
        End Get
        Set
            Me.removeStartBusinessProcessActionField = value
            ' Raised as the last of this class's notifications only if callers set this property
            ' last. The setters impose no order between one another.
            Me.RaisePropertyChanged("RemoveStartBusinessProcessAction")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AlterActionGroupDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reference leads back to AlterActionsDescriptor, so action groups can nest as deep as
    ''' the document goes. Each reference is written out as nested elements, so the object graph
    ''' must form a tree.
    ''' </summary>
    Private alterActionsField As AlterActionsDescriptor
    
    ''' <summary>
    ''' Identifies the action group these changes apply to, and is written on every group because a
    ''' Guid has no default here.
    ''' </summary>
    Private actionIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AlterActions() As AlterActionsDescriptor
        Get
            Return Me.alterActionsField
        End Get
        Set
            Me.alterActionsField = value
            Me.RaisePropertyChanged("AlterActions")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AddActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The serializer writes this as an Action element using PageActionType's own mapping. A
    ''' Nothing value omits the element.
    ''' </summary>
    Private actionField As PageActionType
    
    ''' <summary>
    ''' Initialized to 0 to agree with DefaultValue(0). A Sequence of 0 is left out of the output
    ''' and a missing attribute reads back as 0, while a Sequence of 3 is written as Sequence="3".
    ''' Negative values are stored and written like any other.
    ''' </summary>
    Private sequenceField As Integer = 0
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Action() As PageActionType
        Get
            ' Returns the same instance that will be serialized.
            Return Me.actionField
        End Get
        Set
            Me.actionField = value
            ' Listeners learn only that Action changed, not which action type it now holds.
            Me.RaisePropertyChanged("Action")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Sequence() As Integer
        Get
            ' A fresh instance returns 0 here because of the field initializer.
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            ' Raised even when the sequence number stays the same.
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The same copy-then-invoke sequence as the other classes, repeated here because each
        ' class declares its own event.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' The handler receives this AddActionDescriptor as sender, not its enclosing
            ' AlterActionsDescriptor.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
