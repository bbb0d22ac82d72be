' Defines the XML data classes that describe a form. FormMetaData holds ordered arrays of
' FormField entries, field groups, tabs, UI fields and UI actions, plus two flags. Each FormField
' can carry one type-specific descriptor in Item, such as a code table, credit card or collection
' descriptor. CollectionFieldDescriptor holds its own FormField array, so the structure can nest
' to any depth. Every class keeps its values in private backing fields, and every setter raises
' PropertyChanged through that class's own RaisePropertyChanged, even when the value does not
' change. XmlSerializer maps the classes to elements and attributes in namespace
' bb_dorvetec_commontypes and skips any attribute whose value equals its DefaultValue.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormMetaData
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each property maps to an XML element or attribute named after the property unless an
    ''' attribute gives another name, so renaming a property changes the wire format in
    ''' namespace bb_dorvetec_commontypes. Element members carry Order values and are read and
    ''' written in that order. XmlSerializer throws InvalidOperationException for a type where
    ''' only some element members have an Order.
    ''' </summary>
    Private formFieldsField() As FormField
    
    Private formUIComponentField As FormUIComponent
    
    Private webUIComponentField As WebUIComponent
    
    Private fieldGroupsField() As FieldGroup
    
    Private tabsField() As UITab
    
    ''' <summary>
    ''' Holds the same element type as formFieldsField but sits in a separate array under its own
    ''' wrapper element. Nothing in this class links or compares the two lists.
    ''' </summary>
    Private uIFieldsField() As FormField
    
    Private uIActionsField() As UIActionDescriptor
    
    ''' <summary>
    ''' This initializer must stay equal to the DefaultValue(false) on FixedDialog. The serializer
    ''' skips the attribute when the value is false, and reading a document without it leaves this
    ''' initial value. A round trip therefore keeps the value only while the initializer and the
    ''' DefaultValue agree.
    ''' </summary>
    Private fixedDialogField As Boolean = false
    
    Private hideBackgroundPanelField As Boolean = false
    
    ''' <summary>
    ''' Written as a FormFields wrapper element with one FormField element per entry, and placed
    ''' first among the elements by Order 0. A Nothing array writes no wrapper. Reading a document
    ''' without the wrapper leaves the property Nothing, so readers must check for Nothing as well
    ''' as for an empty array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property FormFields() As FormField()
        Get
            ' Returns the stored array itself, so a caller that changes its elements raises no
            ' PropertyChanged. Only assigning a new array through the setter does.
            Return Me.formFieldsField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads FormFields
            ' during the event sees the new array.
            Me.formFieldsField = value
            Me.RaisePropertyChanged("FormFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places this element right after the FormFields wrapper. The element is named after
    ''' the property and is left out when the value is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormUIComponent() As FormUIComponent
        Get
            Return Me.formUIComponentField
        End Get
        Set
            Me.formUIComponentField = value
            Me.RaisePropertyChanged("FormUIComponent")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places this element after FormUIComponent. Reading a document in which the two swap
    ''' places does not follow this declared order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property WebUIComponent() As WebUIComponent
        Get
            Return Me.webUIComponentField
        End Get
        Set
            Me.webUIComponentField = value
            Me.RaisePropertyChanged("WebUIComponent")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 3 writes a FieldGroups wrapper after the two component elements. Each entry is named
    ''' FieldGroup after its type, because no item name is given.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property FieldGroups() As FieldGroup()
        Get
            Return Me.fieldGroupsField
        End Get
        Set
            Me.fieldGroupsField = value
            Me.RaisePropertyChanged("FieldGroups")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries are written as Tab elements rather than under the type name UITab, so the XML reads
    ''' as a Tabs wrapper holding Tab children. Renaming the UITab type leaves the XML unchanged;
    ''' changing this item name does not.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tab", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property Tabs() As UITab()
        Get
            Return Me.tabsField
        End Get
        Set
            Me.tabsField = value
            Me.RaisePropertyChanged("Tabs")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 5 puts the UIFields wrapper after Tabs. Its entries are FormField elements, just as in
    ''' FormFields, so one FormField type serves both lists.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=5)>  _
    Public Property UIFields() As FormField()
        Get
            Return Me.uIFieldsField
        End Get
        Set
            Me.uIFieldsField = value
            Me.RaisePropertyChanged("UIFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries appear as UIAction elements, not UIActionDescriptor. This wrapper is the last
    ''' element child of FormMetaData, since it has Order 6.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("UIAction", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
    Public Property UIActions() As UIActionDescriptor()
        Get
            Return Me.uIActionsField
        End Get
        Set
            Me.uIActionsField = value
            Me.RaisePropertyChanged("UIActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an XML boolean attribute on the FormMetaData element. Because of the
    ''' DefaultValue, a false value writes nothing, so a false flag and a missing attribute read
    ''' back the same way.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property FixedDialog() As Boolean
        Get
            Return Me.fixedDialogField
        End Get
        Set
            Me.fixedDialogField = value
            Me.RaisePropertyChanged("FixedDialog")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same omit-when-false rule as FixedDialog, and relies on the false initializer of
    ''' hideBackgroundPanelField.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideBackgroundPanel() As Boolean
        Get
            Return Me.hideBackgroundPanelField
        End Get
        Set
            Me.hideBackgroundPanelField = value
            Me.RaisePropertyChanged("HideBackgroundPanel")
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic keeps this event's delegate in the hidden field PropertyChangedEvent.
    ''' RaisePropertyChanged reads that field directly instead of using RaiseEvent.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter passes its own property name as a string literal. If a property is renamed
    ''' without updating that literal, listeners still receive the old name and can no longer match
    ''' it to the property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The delegate is copied to a local before the test. A handler that another thread removes
        ' between the test and the call therefore cannot cause a NullReferenceException.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing, and the setter only stores the value.
        If (Not (propertyChanged) Is Nothing) Then
            ' Handlers run synchronously on the setter's thread. An exception thrown by a handler
            ' escapes from the property setter after the new value has already been stored.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds at most one descriptor object. Its runtime type, not a separate flag, decides which
    ''' element name is written.
    ''' </summary>
    Private itemField As Object
    
    Private currencyFieldField As CurrencyField
    
    Private installedProductListField As InstalledProductsType
    
    Private formFieldHiddenConditionField As HiddenCondition
    
    Private formFieldDoNotApplyFormatConditionField As DoNotApplyFormatCondition
    
    Private fieldIDField As String
    
    ''' <summary>
    ''' The initial String value matches the DefaultValue on DataType, so a field of type String
    ''' writes no DataType attribute and reads back as String.
    ''' </summary>
    Private dataTypeField As FormFieldDataType = FormFieldDataType.String
    
    Private requiredField As Boolean = false
    
    Private readOnlyField As Boolean = false
    
    Private hiddenField As Boolean = false
    
    ''' <summary>
    ''' The starting value 0 matches DefaultValue(0) on MaxLength. A new FormField therefore writes
    ''' no MaxLength attribute until the value is changed.
    ''' </summary>
    Private maxLengthField As Integer = 0
    
    Private captionField As String
    
    Private descriptionField As String
    
    Private maxValueField As Integer = 0
    
    ''' <summary>
    ''' Starts at -1, not 0 like maxValueField, and must stay equal to the DefaultValue(-1) on
    ''' MinValue for omitted attributes to read back unchanged.
    ''' </summary>
    Private minValueField As Integer = -1
    
    Private precisionField As Integer = -1
    
    Private scaleField As Integer = -1
    
    Private timePrecisionField As Integer = 0
    
    ''' <summary>
    ''' The starting value 3 has to match DefaultValue(3) on DateTimeWithOffsetPrecision; otherwise
    ''' a document that leaves the attribute out would read back a different number than was
    ''' written.
    ''' </summary>
    Private dateTimeWithOffsetPrecisionField As Integer = 3
    
    Private includeTimeOnDateField As Boolean = false
    
    Private allowMonthDayOnFuzzyDateField As Boolean = false
    
    Private defaultValueTextField As String
    
    Private fixedValueTextField As String
    
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, which matches the DefaultValue("") on
    ''' CaptionResourceKey.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private categoryField As String
    
    Private categoryResourceKeyField As String = ""
    
    Private doNotApplyFormatField As Boolean = false
    
    Private multilineField As Boolean = false
    
    Private applyPhoneFormattingField As Boolean = false
    
    Private allowRowFilteringField As Boolean = false
    
    Private allowZoomField As Boolean = false
    
    Private suppressSavingValueWhenLoggingRequestsField As Boolean = false
    
    ''' <summary>
    ''' The only Boolean in this class that starts as true. It pairs with DefaultValue(true) on
    ''' AvailableToClient.
    ''' </summary>
    Private availableToClientField As Boolean = true
    
    Private formatZeroAsBlankField As Boolean = false
    
    Private allowNullValueField As Boolean = false
    
    ''' <summary>
    ''' All nine XmlElement attributes share Order 0 and form a single choice. On writing, the
    ''' serializer picks the element name from the runtime type of Item; for example, a
    ''' FormFieldCodeTableDescriptor becomes a CodeTable element. On reading, the element name
    ''' decides which type is created. Assigning an object of any other type makes serialization
    ''' throw InvalidOperationException. Nothing writes no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("File", GetType(FormFieldFileDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CreditCard", GetType(CreditCardFieldDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ValueList", GetType(FormFieldSimpleValueListDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SearchList", GetType(FormFieldSearchListDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CodeTable", GetType(FormFieldCodeTableDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Link", GetType(LinkDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Html", GetType(FormFieldHtmlDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Collection", GetType(CollectionFieldDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' Returns Object, so callers must test the type with TypeOf before using descriptor
            ' members. Under Option Strict Off, a late-bound call on the wrong type compiles and
            ' fails only at run time.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places CurrencyField after whichever choice element Item produced, or first if Item
    ''' is Nothing.
    ''' </summary>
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
    ''' Order 2 puts InstalledProductList after CurrencyField. The element name comes from the
    ''' property name, not from the InstalledProductsType type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
    ''' Order 3 puts this element after InstalledProductList. It is named FormFieldHiddenCondition
    ''' after the property, not HiddenCondition after its type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FormFieldHiddenCondition() As HiddenCondition
        Get
            Return Me.formFieldHiddenConditionField
        End Get
        Set
            Me.formFieldHiddenConditionField = value
            Me.RaisePropertyChanged("FormFieldHiddenCondition")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 4 makes this the last element child of a FormField. Every property declared after it
    ''' is an attribute, so adding a new element member needs an Order above 4.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FormFieldDoNotApplyFormatCondition() As DoNotApplyFormatCondition
        Get
            Return Me.formFieldDoNotApplyFormatConditionField
        End Get
        Set
            Me.formFieldDoNotApplyFormatConditionField = value
            Me.RaisePropertyChanged("FormFieldDoNotApplyFormatCondition")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no DefaultValue, so it is written whenever it is not Nothing. An empty string appears as
    ''' an empty FieldID attribute.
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
    
    ''' <summary>
    ''' Written as the enum member's name. The String member is omitted and restored from the field
    ''' initializer on reading.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(FormFieldDataType.String)>  _
    Public Property DataType() As FormFieldDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    ''' <summary>
    ''' ReadOnly is a Visual Basic keyword, so the property name is bracketed. The XML attribute and
    ''' the PropertyChanged name are still plain ReadOnly.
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
    ''' For example, MaxLength 50 is written as MaxLength="50", while 0 is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxLength() As Integer
        Get
            Return Me.maxLengthField
        End Get
        Set
            Me.maxLengthField = value
            Me.RaisePropertyChanged("MaxLength")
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
    
    ''' <summary>
    ''' MaxValue and MinValue use different defaults, 0 and -1. A field with MinValue -1 and
    ''' MaxValue 0 writes neither attribute, while MinValue 0 writes MinValue="0".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxValue() As Integer
        Get
            Return Me.maxValueField
        End Get
        Set
            Me.maxValueField = value
            Me.RaisePropertyChanged("MaxValue")
        End Set
    End Property
    
    ''' <summary>
    ''' Any value other than -1, including 0, is written to the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property MinValue() As Integer
        Get
            Return Me.minValueField
        End Get
        Set
            Me.minValueField = value
            Me.RaisePropertyChanged("MinValue")
        End Set
    End Property
    
    ''' <summary>
    ''' Precision and Scale both default to -1. Setting Precision 10 and Scale 2 writes both
    ''' attributes; leaving both at -1 writes neither.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property Precision() As Integer
        Get
            Return Me.precisionField
        End Get
        Set
            Me.precisionField = value
            Me.RaisePropertyChanged("Precision")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property Scale() As Integer
        Get
            Return Me.scaleField
        End Get
        Set
            Me.scaleField = value
            Me.RaisePropertyChanged("Scale")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property TimePrecision() As Integer
        Get
            Return Me.timePrecisionField
        End Get
        Set
            Me.timePrecisionField = value
            Me.RaisePropertyChanged("TimePrecision")
        End Set
    End Property
    
    ''' <summary>
    ''' A value of 3 is omitted. A value of 7 is written as DateTimeWithOffsetPrecision="7".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(3)>  _
    Public Property DateTimeWithOffsetPrecision() As Integer
        Get
            Return Me.dateTimeWithOffsetPrecisionField
        End Get
        Set
            Me.dateTimeWithOffsetPrecisionField = value
            Me.RaisePropertyChanged("DateTimeWithOffsetPrecision")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeTimeOnDate() As Boolean
        Get
            Return Me.includeTimeOnDateField
        End Get
        Set
            Me.includeTimeOnDateField = value
            Me.RaisePropertyChanged("IncludeTimeOnDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowMonthDayOnFuzzyDate() As Boolean
        Get
            Return Me.allowMonthDayOnFuzzyDateField
        End Get
        Set
            Me.allowMonthDayOnFuzzyDateField = value
            Me.RaisePropertyChanged("AllowMonthDayOnFuzzyDate")
        End Set
    End Property
    
    ''' <summary>
    ''' This text is stored as an ordinary attribute. It is unrelated to the DefaultValueAttribute
    ''' that decides which other attributes are omitted, and it has no default itself, so it is
    ''' written whenever it is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValueText() As String
        Get
            Return Me.defaultValueTextField
        End Get
        Set
            Me.defaultValueTextField = value
            Me.RaisePropertyChanged("DefaultValueText")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FixedValueText() As String
        Get
            Return Me.fixedValueTextField
        End Get
        Set
            Me.fixedValueTextField = value
            Me.RaisePropertyChanged("FixedValueText")
        End Set
    End Property
    
    ''' <summary>
    ''' Both the empty string and Nothing are omitted on writing: Nothing because the serializer
    ''' skips null attribute values, and the empty string because it equals the DefaultValue. A
    ''' missing attribute reads back as the empty initial value, so Nothing becomes an empty string
    ''' after a round trip.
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
    
    ''' <summary>
    ''' Unlike CategoryResourceKey, this has no DefaultValue and no initializer. Nothing is omitted
    ''' and read back as Nothing, while an empty string is written as an empty attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same empty-string rule as CaptionResourceKey, so Nothing does not survive a
    ''' round trip here either.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property CategoryResourceKey() As String
        Get
            Return Me.categoryResourceKeyField
        End Get
        Set
            Me.categoryResourceKeyField = value
            Me.RaisePropertyChanged("CategoryResourceKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DoNotApplyFormat() As Boolean
        Get
            Return Me.doNotApplyFormatField
        End Get
        Set
            Me.doNotApplyFormatField = value
            Me.RaisePropertyChanged("DoNotApplyFormat")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Multiline() As Boolean
        Get
            Return Me.multilineField
        End Get
        Set
            Me.multilineField = value
            Me.RaisePropertyChanged("Multiline")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ApplyPhoneFormatting() As Boolean
        Get
            Return Me.applyPhoneFormattingField
        End Get
        Set
            Me.applyPhoneFormattingField = value
            Me.RaisePropertyChanged("ApplyPhoneFormatting")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowRowFiltering() As Boolean
        Get
            Return Me.allowRowFilteringField
        End Get
        Set
            Me.allowRowFilteringField = value
            Me.RaisePropertyChanged("AllowRowFiltering")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowZoom() As Boolean
        Get
            Return Me.allowZoomField
        End Get
        Set
            Me.allowZoomField = value
            Me.RaisePropertyChanged("AllowZoom")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SuppressSavingValueWhenLoggingRequests() As Boolean
        Get
            Return Me.suppressSavingValueWhenLoggingRequestsField
        End Get
        Set
            Me.suppressSavingValueWhenLoggingRequestsField = value
            Me.RaisePropertyChanged("SuppressSavingValueWhenLoggingRequests")
        End Set
    End Property
    
    ''' <summary>
    ''' Its default is true, unlike the other flags in this class. True is omitted and only
    ''' AvailableToClient="false" appears in the XML, so a document that leaves the attribute out
    ''' yields true.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AvailableToClient() As Boolean
        Get
            Return Me.availableToClientField
        End Get
        Set
            Me.availableToClientField = value
            Me.RaisePropertyChanged("AvailableToClient")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property FormatZeroAsBlank() As Boolean
        Get
            Return Me.formatZeroAsBlankField
        End Get
        Set
            Me.formatZeroAsBlankField = value
            Me.RaisePropertyChanged("FormatZeroAsBlank")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowNullValue() As Boolean
        Get
            Return Me.allowNullValueField
        End Get
        Set
            Me.allowNullValueField = value
            Me.RaisePropertyChanged("AllowNullValue")
        End Set
    End Property
    
    ''' <summary>
    ''' Each class declares its own event and helper because the hidden PropertyChangedEvent field
    ''' is private to the class that declares it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Works like the FormMetaData helper: it copies the delegate, tests it for Nothing, then calls
    ''' it with this FormField as the sender.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldCodeTableDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no DefaultValue, so it is written whenever it is not Nothing.
    ''' </summary>
    Private codeTableNameField As String
    
    Private includeInactiveField As Boolean = false
    
    ''' <summary>
    ''' Starts as true to match DefaultValue(true) on UseCodeTableEntrySecurity. Only the value
    ''' false ever appears in the XML.
    ''' </summary>
    Private useCodeTableEntrySecurityField As Boolean = true
    
    ''' <summary>
    ''' Written as an attribute of the CodeTable element that FormField.Item produces for this type,
    ''' not as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CodeTableName() As String
        Get
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while false, so only IncludeInactive="true" appears on a CodeTable element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeInactive() As Boolean
        Get
            Return Me.includeInactiveField
        End Get
        Set
            Me.includeInactiveField = value
            Me.RaisePropertyChanged("IncludeInactive")
        End Set
    End Property
    
    ''' <summary>
    ''' Turning this off is the only case that gets written, as UseCodeTableEntrySecurity="false". A
    ''' CodeTable element without the attribute reads back as true.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseCodeTableEntrySecurity() As Boolean
        Get
            Return Me.useCodeTableEntrySecurityField
        End Get
        Set
            Me.useCodeTableEntrySecurityField = value
            Me.RaisePropertyChanged("UseCodeTableEntrySecurity")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the event with this descriptor as the sender, not with the FormField that holds it.
    ''' Listeners on the FormField therefore hear nothing when a descriptor property changes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class CollectionFieldDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds FormField objects whose Item may itself be another CollectionFieldDescriptor, so the
    ''' serializer walks the nesting recursively. An instance that ends up inside its own Fields
    ''' causes a circular-reference InvalidOperationException when serialized.
    ''' </summary>
    Private fieldsField() As FormField
    
    Private sequenceFieldIDField As String
    
    Private allowSingleRowOnlyField As Boolean = false
    
    ''' <summary>
    ''' The initial value Default must match the DefaultValue on RenderStyle, so an unchanged style
    ''' writes no attribute.
    ''' </summary>
    Private renderStyleField As CollectionFieldRenderStyle = CollectionFieldRenderStyle.Default
    
    Private iDFieldField As String
    
    Private enablePagingField As Boolean = false
    
    ''' <summary>
    ''' Stored as text. The DefaultValue comparison is by string, so "25" is omitted but "025" is
    ''' written, even though both name the same number.
    ''' </summary>
    Private itemsPerPageField As String = "25"
    
    Private generateUIModelClassField As Boolean = true
    
    ''' <summary>
    ''' Written as a Fields wrapper element inside the Collection element, with one FormField
    ''' element per entry. A Nothing array writes no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Fields() As FormField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as plain text. No code here compares it with the FieldID values in Fields.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SequenceFieldID() As String
        Get
            Return Me.sequenceFieldIDField
        End Get
        Set
            Me.sequenceFieldIDField = value
            Me.RaisePropertyChanged("SequenceFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowSingleRowOnly() As Boolean
        Get
            Return Me.allowSingleRowOnlyField
        End Get
        Set
            Me.allowSingleRowOnlyField = value
            Me.RaisePropertyChanged("AllowSingleRowOnly")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CollectionFieldRenderStyle.Default)>  _
    Public Property RenderStyle() As CollectionFieldRenderStyle
        Get
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' Like SequenceFieldID, this is an unchecked string attribute. It is written whenever it is
    ''' not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDField() As String
        Get
            Return Me.iDFieldField
        End Get
        Set
            Me.iDFieldField = value
            Me.RaisePropertyChanged("IDField")
        End Set
    End Property
    
    ''' <summary>
    ''' Omitted while false. ItemsPerPage is stored and written whether this is true or false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EnablePaging() As Boolean
        Get
            Return Me.enablePagingField
        End Get
        Set
            Me.enablePagingField = value
            Me.RaisePropertyChanged("EnablePaging")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType positiveInteger only sets the XML schema type. The property stays a String, and the
    ''' setter stores any text without checking it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger"),  _
     System.ComponentModel.DefaultValueAttribute("25")>  _
    Public Property ItemsPerPage() As String
        Get
            Return Me.itemsPerPageField
        End Get
        Set
            Me.itemsPerPageField = value
            Me.RaisePropertyChanged("ItemsPerPage")
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to true, so only GenerateUIModelClass="false" is ever written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property GenerateUIModelClass() As Boolean
        Get
            Return Me.generateUIModelClassField
        End Get
        Set
            Me.generateUIModelClassField = value
            Me.RaisePropertyChanged("GenerateUIModelClass")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same pattern as the other helpers: the sender is this descriptor, and each setter supplies
    ''' its own property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class CreditCardFieldDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private cardNumberFieldIDField As String
    
    Private cardHolderFieldIDField As String
    
    Private expirationDateFieldIDField As String
    
    Private cardTypeFieldIDField As String
    
    Private validFromFieldIDField As String
    
    Private issueNumberFieldIDField As String
    
    Private isTransientFieldIDField As String
    
    ''' <summary>
    ''' Each of these seven ID properties is a string attribute with no DefaultValue. A property is
    ''' left out when Nothing and written even when empty, and the setters do not check that the
    ''' text matches any FormField.FieldID.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CardNumberFieldID() As String
        Get
            Return Me.cardNumberFieldIDField
        End Get
        Set
            Me.cardNumberFieldIDField = value
            Me.RaisePropertyChanged("CardNumberFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CardHolderFieldID() As String
        Get
            Return Me.cardHolderFieldIDField
        End Get
        Set
            Me.cardHolderFieldIDField = value
            Me.RaisePropertyChanged("CardHolderFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExpirationDateFieldID() As String
        Get
            Return Me.expirationDateFieldIDField
        End Get
        Set
            Me.expirationDateFieldIDField = value
            Me.RaisePropertyChanged("ExpirationDateFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CardTypeFieldID() As String
        Get
            Return Me.cardTypeFieldIDField
        End Get
        Set
            Me.cardTypeFieldIDField = value
            Me.RaisePropertyChanged("CardTypeFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValidFromFieldID() As String
        Get
            Return Me.validFromFieldIDField
        End Get
        Set
            Me.validFromFieldIDField = value
            Me.RaisePropertyChanged("ValidFromFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IssueNumberFieldID() As String
        Get
            Return Me.issueNumberFieldIDField
        End Get
        Set
            Me.issueNumberFieldIDField = value
            Me.RaisePropertyChanged("IssueNumberFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Named like a flag, but it is a String like its six sibling properties. It is written as
    ''' text, not as an XML boolean.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsTransientFieldID() As String
        Get
            Return Me.isTransientFieldIDField
        End Get
        Set
            Me.isTransientFieldIDField = value
            Me.RaisePropertyChanged("IsTransientFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged for this credit card descriptor only, with the same local-copy guard
    ''' against a handler being removed on another thread.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
