' Describes, as objects, the XML that sets up a data list's output: a root holding an ordered
' array of output fields, each of which can carry a value list, a currency link, an
' installed-product list and a hidden condition. XmlSerializer reads and writes these types
' through their public properties, so the element and attribute names, Order values and default
' values here fix the XML format. Every class keeps its state in private fields. Each setter
' stores the value and then calls that class's own RaisePropertyChanged, so an
' INotifyPropertyChanged listener sees every assignment. The condition classes share one base
' whose single Item holds either an exists test or a does-not-exist test on a setting key.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Root of a data list's output description, in the bb_dorvetec_datalist namespace. Every setter
''' raises PropertyChanged so bound views can refresh.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Class DataListOutputType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing array for OutputFields. While it is Nothing the serializer leaves out the
    ''' OutputFields wrapper element entirely, whereas an empty array is written as an empty
    ''' wrapper.
    ''' </summary>
    Private outputFieldsField() As DataListOutputFieldType
    
    Private defaultImageKeyField As String
    
    ''' <summary>
    ''' Items go inside an OutputFields wrapper as repeated OutputField elements in array order, and
    ''' reading rebuilds the array in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property OutputFields() As DataListOutputFieldType()
        Get
            Return Me.outputFieldsField
        End Get
        Set
            ' Only replacing the whole array raises a notification here. Assigning into a slot of
            ' the existing array, or changing a field inside it, reaches listeners only through
            ' that field's own event, if at all.
            Me.outputFieldsField = value
            Me.RaisePropertyChanged("OutputFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute on the root element. While it is Nothing the attribute is left out,
    ''' and reading XML without the attribute leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultImageKey() As String
        Get
            Return Me.defaultImageKeyField
        End Get
        Set
            Me.defaultImageKeyField = value
            Me.RaisePropertyChanged("DefaultImageKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter calls this after storing its value, so a handler that reads the property sees
    ''' the new value. It fires even when the assigned value equals the old one, and it does nothing
    ''' when there are no subscribers.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate to a local first means that a handler removed between the Nothing
        ' check and the call cannot turn the invocation into a null reference.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' One output column of the list. The four child elements are written in their Order sequence:
''' ValueList, CurrencyField, InstalledProductList, OutputFieldHiddenCondition. Each one is omitted
''' while its property is Nothing, and every other property becomes an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Class DataListOutputFieldType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing unless the field offers a fixed set of choices. The same holds for the next
    ''' three child-object fields.
    ''' </summary>
    Private valueListField As FormFieldSimpleValueListDescriptor
    
    Private currencyFieldField As CurrencyField
    
    Private installedProductListField As InstalledProductsType
    
    Private outputFieldHiddenConditionField As HiddenCondition
    
    Private fieldIDField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' The initializers on this and the other defaulted fields match their DefaultValueAttribute. A
    ''' value equal to the default is therefore not written, and reading XML without the attribute
    ''' gives back that same value; for example, IsHidden False round-trips as an absent attribute.
    ''' </summary>
    Private isHiddenField As Boolean = false
    
    Private dataTypeField As FormFieldDataType
    
    Private iDColumnField As String
    
    Private recordTypeField As String
    
    Private isImageKeyField As Boolean = false
    
    Private displayBooleanAsCheckField As Boolean = false
    
    Private displayDateAsDateTimeField As Boolean = false
    
    Private groupCaptionFieldField As String
    
    ''' <summary>
    ''' Starts as an empty string to match DefaultValue(""), so a field read without this attribute
    ''' returns an empty string rather than Nothing.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private formatField As String = ""
    
    ''' <summary>
    ''' Default alignment is omitted on write and restored by this initializer on read, exactly like
    ''' the Boolean defaults above.
    ''' </summary>
    Private textAlignField As OutputFieldTextAlignType = OutputFieldTextAlignType.Default
    
    ''' <summary>
    ''' DisplaySequence is an Integer, so 0 cannot stand for "absent". Whether the attribute exists
    ''' is carried by the Specified flag below instead.
    ''' </summary>
    Private displaySequenceField As Integer
    
    ''' <summary>
    ''' XmlSerializer finds this flag through the Specified naming pattern. It writes
    ''' DisplaySequence only while the flag is True, and sets the flag True when the XML being read
    ''' carries the attribute.
    ''' </summary>
    Private displaySequenceFieldSpecified As Boolean
    
    Private captionSummaryFieldIDField As String
    
    ''' <summary>
    ''' Order values on the element properties require elements in exactly this sequence. Reordering
    ''' the properties or their Order numbers changes the XML that is produced and accepted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ValueList() As FormFieldSimpleValueListDescriptor
        Get
            Return Me.valueListField
        End Get
        Set
            Me.valueListField = value
            Me.RaisePropertyChanged("ValueList")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CurrencyField() As CurrencyField
        Get
            Return Me.currencyFieldField
        End Get
        Set
            Me.currencyFieldField = value
            Me.RaisePropertyChanged("CurrencyField")
        End Set
    End Property
    
    ''' <summary>
    ''' Explicitly in the bb_dorvetec_commontypes namespace, unlike the other child elements of
    ''' this class, which use bb_dorvetec_datalist. Readers must match that namespace or the
    ''' element is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=2)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property OutputFieldHiddenCondition() As HiddenCondition
        Get
            Return Me.outputFieldHiddenConditionField
        End Get
        Set
            Me.outputFieldHiddenConditionField = value
            Me.RaisePropertyChanged("OutputFieldHiddenCondition")
        End Set
    End Property
    
    ''' <summary>
    ''' String attributes with no DefaultValue, such as this one and CaptionSummaryFieldID, are
    ''' written whenever they are not Nothing and left Nothing when absent from the XML.
    ''' </summary>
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
    ''' DefaultValue(False) keeps a visible field's XML free of IsHidden="false".
    ''' DisplayBooleanAsCheck and DisplayDateAsDateTime follow the same rule.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsHidden() As Boolean
        Get
            Return Me.isHiddenField
        End Get
        Set
            Me.isHiddenField = value
            Me.RaisePropertyChanged("IsHidden")
        End Set
    End Property
    
    ''' <summary>
    ''' An enum attribute with no DefaultValue or Specified companion, so it is written on every
    ''' serialization whatever its value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataType() As FormFieldDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsImageKey() As Boolean
        Get
            Return Me.isImageKeyField
        End Get
        Set
            Me.isImageKeyField = value
            Me.RaisePropertyChanged("IsImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayBooleanAsCheck() As Boolean
        Get
            Return Me.displayBooleanAsCheckField
        End Get
        Set
            Me.displayBooleanAsCheckField = value
            Me.RaisePropertyChanged("DisplayBooleanAsCheck")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayDateAsDateTime() As Boolean
        Get
            Return Me.displayDateAsDateTimeField
        End Get
        Set
            Me.displayDateAsDateTimeField = value
            Me.RaisePropertyChanged("DisplayDateAsDateTime")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GroupCaptionField() As String
        Get
            Return Me.groupCaptionFieldField
        End Get
        Set
            Me.groupCaptionFieldField = value
            Me.RaisePropertyChanged("GroupCaptionField")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty key is not written. Assigning Nothing also leaves the attribute out, but a later
    ''' read then yields the empty initializer value, not Nothing.
    ''' </summary>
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
    Public Property Format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
            Me.RaisePropertyChanged("Format")
        End Set
    End Property
    
    ''' <summary>
    ''' The enum-typed DefaultValue lets the serializer compare against the same member the field is
    ''' initialized to.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(OutputFieldTextAlignType.Default)>  _
    Public Property TextAlign() As OutputFieldTextAlignType
        Get
            Return Me.textAlignField
        End Get
        Set
            Me.textAlignField = value
            Me.RaisePropertyChanged("TextAlign")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this does not set DisplaySequenceSpecified. A caller that assigns 5 here without
    ''' also setting the flag True keeps 5 in memory, but the attribute is not serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplaySequence() As Integer
        Get
            Return Me.displaySequenceField
        End Get
        Set
            Me.displaySequenceField = value
            Me.RaisePropertyChanged("DisplaySequence")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. Its setter still raises a notification like
    ''' every other property.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DisplaySequenceSpecified() As Boolean
        Get
            Return Me.displaySequenceFieldSpecified
        End Get
        Set
            Me.displaySequenceFieldSpecified = value
            Me.RaisePropertyChanged("DisplaySequenceSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CaptionSummaryFieldID() As String
        Get
            Return Me.captionSummaryFieldIDField
        End Get
        Set
            Me.captionSummaryFieldIDField = value
            Me.RaisePropertyChanged("CaptionSummaryFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same copy-then-invoke pattern as the root class, fired after each setter in this class
    ''' stores its value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Typed in the common-types namespace. The ValueList element that holds it takes its namespace
''' from DataListOutputFieldType, but the Items and UseRadioButtons inside follow this type's
''' namespace. DebuggerStepThrough, here as on every class, makes the debugger step over these
''' property bodies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class FormFieldSimpleValueListDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemsField() As ValueListItem
    
    Private useRadioButtonsField As Boolean = false
    
    ''' <summary>
    ''' Unlike the product list, this array keeps a wrapper: an Items element containing repeated
    ''' Item elements, where IsNullable False means an Item is never written as an xsi:nil
    ''' placeholder.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
    Public Property Items() As ValueListItem()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    ''' <summary>
    ''' False is the default and is not written, so only UseRadioButtons="true" appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseRadioButtons() As Boolean
        Get
            Return Me.useRadioButtonsField
        End Get
        Set
            Me.useRadioButtonsField = value
            Me.RaisePropertyChanged("UseRadioButtons")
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
''' One choice in a value list. Value, Label, ImageKey and InstalledProductList are child elements
''' in that order, and only LabelResourceKey is an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ValueListItem
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    Private labelField As String
    
    Private imageKeyField As String
    
    Private installedProductListField As InstalledProductsType
    
    Private labelResourceKeyField As String = ""
    
    ''' <summary>
    ''' Value and Label are elements, not attributes. An Item that carries them as attributes is
    ''' therefore not read into these properties.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
    ''' Uses the same InstalledProductsType as an output field, so a single choice can carry its own
    ''' product list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to an empty string like CaptionResourceKey, so an unset key is neither written nor
    ''' returned as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property LabelResourceKey() As String
        Get
            Return Me.labelResourceKeyField
        End Get
        Set
            Me.labelResourceKeyField = value
            Me.RaisePropertyChanged("LabelResourceKey")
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
''' A list of product IDs plus the operator to evaluate it with. Both DataListOutputFieldType and
''' ValueListItem attach one as an optional child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class InstalledProductsType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private installedProductField() As InstalledProduct
    
    ''' <summary>
    ''' Initialized to Any to match its DefaultValue, so Any is never written and a list read
    ''' without EvaluationMethod evaluates as Any.
    ''' </summary>
    Private evaluationMethodField As InstalledProductListOperators = InstalledProductListOperators.Any
    
    ''' <summary>
    ''' XmlElement on an array flattens it: each product becomes its own InstalledProduct element
    ''' directly under the list element, with no wrapper. If no such elements are present, the array
    ''' stays Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InstalledProduct", Order:=0)>  _
    Public Property InstalledProduct() As InstalledProduct()
        Get
            Return Me.installedProductField
        End Get
        Set
            ' Replacing the array notifies, but editing entries in place does not.
            Me.installedProductField = value
            Me.RaisePropertyChanged("InstalledProduct")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(InstalledProductListOperators.Any)>  _
    Public Property EvaluationMethod() As InstalledProductListOperators
        Get
            Return Me.evaluationMethodField
        End Get
        Set
            Me.evaluationMethodField = value
            Me.RaisePropertyChanged("EvaluationMethod")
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
''' Holds a single product identifier, written as the ID attribute of each InstalledProduct element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class InstalledProduct
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type with no DefaultValue here, so ID is always written. Reading text that
    ''' is not a valid Guid makes deserialization fail.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Holds only the ID of another field, as an attribute. The ID is stored as given, and nothing in
''' this class looks it up.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class CurrencyField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private currencyFieldIDField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CurrencyFieldID() As String
        Get
            Return Me.currencyFieldIDField
        End Get
        Set
            Me.currencyFieldIDField = value
            Me.RaisePropertyChanged("CurrencyFieldID")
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
''' Adds no members; it inherits Item and change notification from SettingCondition. Only the type
''' marks this condition's role, and because OutputFieldHiddenCondition is declared with this type,
''' no xsi:type marker is needed there.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class HiddenCondition
    Inherits SettingCondition
End Class

''' <summary>
''' XmlInclude registers both subclasses. A reference declared as SettingCondition that holds either
''' subclass is written with an xsi:type marker and read back as the matching subclass.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HiddenCondition)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DoNotApplyFormatCondition))>  _
Public Class SettingCondition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds one of the two condition objects, or Nothing. It is typed Object because the XML
    ''' allows either element in this one position.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Both attributes share Order 0 because they are alternatives for one position. The serializer
    ''' picks the element name from the runtime type of Item, and any other type makes serialization
    ''' throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DoesNotExistCondition", GetType(SettingDoesNotExistCondition), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ExistsCondition", GetType(SettingExistsCondition), Order:=0)>  _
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
    
    ''' <summary>
    ''' Same notification pattern, inherited unchanged by HiddenCondition and
    ''' DoNotApplyFormatCondition since neither declares its own.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Carries only the setting key to test. It differs from SettingExistsCondition only by type and
''' element name, and that difference is what tells a reader which test was meant.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SettingDoesNotExistCondition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private keyField As String
    
    ''' <summary>
    ''' The key is an attribute and is left out while Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Key() As String
        Get
            Return Me.keyField
        End Get
        Set
            Me.keyField = value
            Me.RaisePropertyChanged("Key")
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
''' Counterpart of SettingDoesNotExistCondition, written as ExistsCondition when assigned to Item.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SettingExistsCondition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private keyField As String
    
    ''' <summary>
    ''' Same attribute mapping as the key of the does-not-exist condition.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Key() As String
        Get
            Return Me.keyField
        End Get
        Set
            Me.keyField = value
            Me.RaisePropertyChanged("Key")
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
''' Like HiddenCondition, adds nothing to SettingCondition. No property in this code is declared
''' with this type, so it reaches the XML only through the XmlInclude on the base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class DoNotApplyFormatCondition
    Inherits SettingCondition
End Class
