' Defines the data model for search list descriptors, add-data forms, form field overrides,
' security contexts and UI component references, which System.Xml.Serialization.XmlSerializer
' reads and writes. Each class keeps its data in private fields behind properties. Each setter
' stores the value and then raises PropertyChanged with the property's name, so a bound view sees
' every assignment, including the ones the serializer makes while reading. Simple values map to
' XML attributes, and nested objects or arrays map to child elements whose sequence is fixed by
' their Order arguments. SearchListDescriptor and ComponentIdentifier list their subclasses with
' XmlInclude, so a subclass instance can fill a base-typed slot and be written with an xsi:type.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class ListAddDataForm
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the ID attribute. There is no DefaultValue, so the Guid is written even when it
    ''' is Guid.Empty, and a missing attribute on read leaves Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' With no initializer and no DefaultValue, a Nothing value writes no attribute, and a missing
    ''' attribute reads back as Nothing.
    ''' </summary>
    Private contextIDField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' This initializer matches the DefaultValue on CaptionResourceKey. The serializer skips the
    ''' attribute when the value equals that default, and on read a missing attribute leaves this
    ''' initial value. Change both together, or a round trip alters the data.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' The event is raised after the field is written, so a handler that reads ID already
            ' sees the new value. No comparison with the old value is made, so assigning the same
            ' Guid again still raises the event.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextID() As String
        Get
            Return Me.contextIDField
        End Get
        Set
            Me.contextIDField = value
            ' Like every setter here, this one does no validation: Nothing or any string is stored
            ' as given.
            Me.RaisePropertyChanged("ContextID")
        End Set
    End Property
    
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
    ''' Each property setter of this class notifies the handlers attached here, passing this
    ''' instance as sender.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters also work on instances that
    ''' nobody observes, such as new objects the serializer is filling.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class SimpleListSearchListDescriptor
    Inherits SearchListDescriptor
    
    ''' <summary>
    ''' This flag is declared on this subclass rather than on SearchListDescriptor.
    ''' FormFieldSearchListDescriptor keeps a separate flag of its own, and a plain
    ''' SearchListDescriptor has neither. The initializer matches DefaultValue(false), so the
    ''' attribute appears only when the flag is True.
    ''' </summary>
    Private enableQuickFindField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnableQuickFind() As Boolean
        Get
            Return Me.enableQuickFindField
        End Get
        Set
            Me.enableQuickFindField = value
            ' RaisePropertyChanged is inherited from SearchListDescriptor, so handlers attached to
            ' the base PropertyChanged event see this subclass property by its name.
            Me.RaisePropertyChanged("EnableQuickFind")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FormFieldSearchListDescriptor)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleListSearchListDescriptor))>  _
Partial Public Class SearchListDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a FormFieldOverrides wrapper element with one FormFieldOverride child per entry.
    ''' A Nothing array writes no wrapper at all, and IsNullable:=false means no entry is written as
    ''' an xsi:nil element.
    ''' </summary>
    Private formFieldOverridesField() As FormFieldOverride
    
    ''' <summary>
    ''' Each entry is written under the element name AddDataForm rather than the ListAddDataForm
    ''' type name, and that name is the one the reader looks for inside the wrapper.
    ''' </summary>
    Private addDataFormsField() As ListAddDataForm
    
    ''' <summary>
    ''' A Nothing value writes no QuerySearchOptions element, and a missing element leaves Nothing
    ''' after reading.
    ''' </summary>
    Private querySearchOptionsField As QuerySearchOptions
    
    ''' <summary>
    ''' Like QuerySearchOptions, this is written as a child element only when it is not Nothing.
    ''' </summary>
    Private securityContextField As SecurityContextType
    
    ''' <summary>
    ''' Written as an attribute even when it is Guid.Empty, because no DefaultValue is declared.
    ''' </summary>
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' Orders 0 to 3 fix the sequence of child elements in the written XML. XmlSerializer requires
    ''' an Order on every element member once any member has one, so a new element property here
    ''' needs its own Order value.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property FormFieldOverrides() As FormFieldOverride()
        Get
            Return Me.formFieldOverridesField
        End Get
        Set
            Me.formFieldOverridesField = value
            Me.RaisePropertyChanged("FormFieldOverrides")
        End Set
    End Property
    
    ''' <summary>
    ''' Order:=1 places this array after FormFieldOverrides. The reader expects that sequence, so
    ''' reordering the values changes the expected document shape.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddDataForm", IsNullable:=false)>  _
    Public Property AddDataForms() As ListAddDataForm()
        Get
            Return Me.addDataFormsField
        End Get
        Set
            Me.addDataFormsField = value
            Me.RaisePropertyChanged("AddDataForms")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property QuerySearchOptions() As QuerySearchOptions
        Get
            Return Me.querySearchOptionsField
        End Get
        Set
            Me.querySearchOptionsField = value
            Me.RaisePropertyChanged("QuerySearchOptions")
        End Set
    End Property
    
    ''' <summary>
    ''' Order:=3 makes this the last child element; SearchListID is an attribute and so has no place
    ''' in the element sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SecurityContext() As SecurityContextType
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The subclasses named in XmlInclude, SimpleListSearchListDescriptor and
    ''' FormFieldSearchListDescriptor, call this method from their own setters. The method is
    ''' Protected so that their changes flow through the single event declared here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class FormFieldOverride
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike the other four fields, this one has no initializer and no DefaultValue. A Nothing
    ''' value is omitted from the XML, while an empty string is written as an empty attribute.
    ''' </summary>
    Private fieldIDField As String
    
    ''' <summary>
    ''' This initializer and the three below each match their property's DefaultValue. An attribute
    ''' equal to its default is left out on write, and a missing attribute reads back as that same
    ''' default.
    ''' </summary>
    Private captionField As String = ""
    
    Private readOnlyField As Boolean = false
    
    Private hiddenField As Boolean = false
    
    Private defaultValueTextField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    ''' ReadOnly is a Visual Basic keyword, so the property name is bracketed. The XML attribute
    ''' name and the PropertyChanged name are still plain ReadOnly.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property [ReadOnly]() As Boolean
        Get
            Return Me.readOnlyField
        End Get
        Set
            Me.readOnlyField = value
            Me.RaisePropertyChanged("ReadOnly")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Hidden() As Boolean
        Get
            Return Me.hiddenField
        End Get
        Set
            Me.hiddenField = value
            Me.RaisePropertyChanged("Hidden")
        End Set
    End Property
    
    ''' <summary>
    ''' The default text is carried as a string. Nothing in this class converts it to the field's
    ''' actual type.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DefaultValueText() As String
        Get
            Return Me.defaultValueTextField
        End Get
        Set
            Me.defaultValueTextField = value
            Me.RaisePropertyChanged("DefaultValueText")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class QuerySearchOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' There is no DefaultValue on the property, so ValueIsSelectionID is written as true or false
    ''' in every serialized QuerySearchOptions element.
    ''' </summary>
    Private valueIsSelectionIDField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValueIsSelectionID() As Boolean
        Get
            Return Me.valueIsSelectionIDField
        End Get
        Set
            Me.valueIsSelectionIDField = value
            Me.RaisePropertyChanged("ValueIsSelectionID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class SecurityContextType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as an attribute even when it is Guid.Empty, because no DefaultValue is declared.
    ''' </summary>
    Private securityFeatureIDField As System.Guid
    
    Private securityFeatureTypeField As SecurityFeatureTypeDescriptor
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SecurityFeatureID() As System.Guid
        Get
            Return Me.securityFeatureIDField
        End Get
        Set
            Me.securityFeatureIDField = value
            Me.RaisePropertyChanged("SecurityFeatureID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SecurityFeatureType() As SecurityFeatureTypeDescriptor
        Get
            Return Me.securityFeatureTypeField
        End Get
        Set
            Me.securityFeatureTypeField = value
            Me.RaisePropertyChanged("SecurityFeatureType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class FormFieldSearchListDescriptor
    Inherits SearchListDescriptor
    
    ''' <summary>
    ''' This flag is independent of the one on SimpleListSearchListDescriptor, which has the same
    ''' name but is a separate field. False is the default and is not written to the XML.
    ''' </summary>
    Private enableQuickFindField As Boolean = false
    
    ''' <summary>
    ''' Only this subclass has this flag. With the initializer equal to DefaultValue(false), the
    ''' attribute appears only when the flag is True.
    ''' </summary>
    Private displayTextIsValueField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnableQuickFind() As Boolean
        Get
            Return Me.enableQuickFindField
        End Get
        Set
            Me.enableQuickFindField = value
            Me.RaisePropertyChanged("EnableQuickFind")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayTextIsValue() As Boolean
        Get
            Return Me.displayTextIsValueField
        End Get
        Set
            Me.displayTextIsValueField = value
            Me.RaisePropertyChanged("DisplayTextIsValue")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class HtmlToolbarRemoveItemDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This ID is a string, unlike the Guid ID on ListAddDataForm, so a Nothing value writes no
    ''' attribute.
    ''' </summary>
    Private idField As String
    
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class LinkDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both link fields are plain attributes with no default, so each one is written only when it
    ''' is not Nothing.
    ''' </summary>
    Private iDColumnField As String
    
    Private recordTypeField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDColumn() As String
        Get
            Return Me.iDColumnField
        End Get
        Set
            Me.iDColumnField = value
            Me.RaisePropertyChanged("IDColumn")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class FormUIComponent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the element at Order 0. A Nothing value writes no element and leaves
    ''' FormUIComponentType as the only data in the XML.
    ''' </summary>
    Private customComponentIDField As ComponentIdentifier
    
    ''' <summary>
    ''' The initializer equals the DefaultValue below. The attribute is left out when the value is
    ''' DefaultUI, and a missing attribute reads back as DefaultUI.
    ''' </summary>
    Private formUIComponentTypeField As FormUIComponentType = FormUIComponentType.DefaultUI
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CustomComponentID() As ComponentIdentifier
        Get
            Return Me.customComponentIDField
        End Get
        Set
            Me.customComponentIDField = value
            Me.RaisePropertyChanged("CustomComponentID")
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its type. Inside the class, FormUIComponentType.DefaultUI
    ''' still resolves to the type's member, and the initializer and this DefaultValue both rely on
    ''' that.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(FormUIComponentType.DefaultUI)>  _
    Public Property FormUIComponentType() As FormUIComponentType
        Get
            Return Me.formUIComponentTypeField
        End Get
        Set
            Me.formUIComponentTypeField = value
            Me.RaisePropertyChanged("FormUIComponentType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomComponentSectionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchCommitHandler))>  _
Partial Public Class ComponentIdentifier
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlInclude attributes let a CustomComponentSectionType or BatchCommitHandler stand
    ''' wherever a ComponentIdentifier is typed, such as FormUIComponent.CustomComponentID and
    ''' WebUIComponent.UIModel. Such an instance is written with an xsi:type naming its own
    ''' namespace, bb_dorvetec_pagedefinition or bb_dorvetec_batchtype. Without these attributes,
    ''' serializing such an instance throws InvalidOperationException.
    ''' </summary>
    Private staticParametersField As ParameterValueObjectList
    
    ''' <summary>
    ''' AssemblyName and ClassName are plain attributes with no default, so each is written only
    ''' when it is not Nothing. This class does not load or check them.
    ''' </summary>
    Private assemblyNameField As String
    
    Private classNameField As String
    
    ''' <summary>
    ''' StaticParameters is the only element of this class. The two subclasses add only attributes,
    ''' so Order:=0 stays valid for them.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' BatchCommitHandler and CustomComponentSectionType inherit this method.
    ''' CustomComponentSectionType calls it from its own setters, so its ShowBorder and IsScrollable
    ''' changes reach handlers of this event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class BatchCommitHandler
    Inherits ComponentIdentifier
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class CustomComponentSectionType
    Inherits ComponentIdentifier
    
    ''' <summary>
    ''' The XML type name of this class is in bb_dorvetec_pagedefinition, not the base's
    ''' bb_dorvetec_commontypes, so the xsi:type written for it refers to that namespace. It adds
    ''' only attributes, so no element Order is affected.
    ''' </summary>
    Private showBorderField As Boolean = false
    
    ''' <summary>
    ''' The initializer True matches DefaultValue(true). The attribute is written only when the
    ''' value is False, and a missing attribute reads back as True; for example, a section with no
    ''' IsScrollable attribute scrolls.
    ''' </summary>
    Private isScrollableField As Boolean = true
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowBorder() As Boolean
        Get
            Return Me.showBorderField
        End Get
        Set
            Me.showBorderField = value
            Me.RaisePropertyChanged("ShowBorder")
        End Set
    End Property
    
    ''' <summary>
    ''' This default differs from ShowBorder's: a component written with both values at their
    ''' defaults carries neither attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property IsScrollable() As Boolean
        Get
            Return Me.isScrollableField
        End Get
        Set
            Me.isScrollableField = value
            Me.RaisePropertyChanged("IsScrollable")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class WebUIComponent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' UIModel is written as the child at Order 0 and WebUI at Order 1, and a Nothing value for
    ''' either writes no element.
    ''' </summary>
    Private uIModelField As ComponentIdentifier
    
    Private webUIField As WebUI
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UIModel() As ComponentIdentifier
        Get
            Return Me.uIModelField
        End Get
        Set
            Me.uIModelField = value
            Me.RaisePropertyChanged("UIModel")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property WebUI() As WebUI
        Get
            Return Me.webUIField
        End Get
        Set
            Me.webUIField = value
            Me.RaisePropertyChanged("WebUI")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class WebUI
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed as Object because the element name, not a declared type, tells which class this field
    ''' holds.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Both names share Order:=0 because they form one choice. A DefaultWebUI element is read into
    ''' a DefaultWebUI object, and an ExternalResource element into an ExternalResourceWebUI object.
    ''' Writing an object of any other type throws InvalidOperationException, and Nothing writes
    ''' neither element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DefaultWebUI", GetType(DefaultWebUI), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExternalResource", GetType(ExternalResourceWebUI), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class DefaultWebUI
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' DefaultWebUI declares no properties, so it is written as an empty element. Its presence
    ''' under the DefaultWebUI name in WebUI.Item is the only information it carries.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
