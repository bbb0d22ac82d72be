' Defines classes that XmlSerializer reads and writes as XML. The first group sits in the
' bb_dorvetec_uiwidget namespace and describes data-list show-page parameters, filter reload
' triggers and link actions, "more" links and gallery categories. TableSpec and the field classes
' sit in bb_dorvetec_table and describe a table's fields, check constraints, indexes, triggers and
' table-level flags. The attributes on each property decide whether it becomes an element or an
' attribute, where it falls in element order, and which concrete class an element name maps to.
' Every setter stores its value and then raises PropertyChanged with the property's name, so bound
' editors see each assignment.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Holds one parameter of a show-page action. ParameterFieldID names the target parameter, and Item
''' holds the source of its value: one of three context classes, chosen by XML element name.
''' DebuggerStepThrough makes the debugger step over these accessors, and DesignerCategory("code")
''' makes design tools open the class as code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListShowPageActionParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds a UIWidgetActionContext, a UIWidgetDataListFilterFieldActionContext, a
    ''' UIWidgetDataListFieldActionContext or Nothing. It is typed as Object so that any of the
    ''' three can be stored in the one slot.
    ''' </summary>
    Private itemField As Object
    
    Private parameterFieldIDField As String
    
    ''' <summary>
    ''' The element name picks the type in both directions: reading a FormField element creates a
    ''' UIWidgetDataListFilterFieldActionContext, and writing one emits FormField. XmlSerializer
    ''' refuses to write an object of a type outside this list. All three entries share Order 0
    ''' because they are alternatives for the same single child element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("UIWidgetContext", GetType(UIWidgetActionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("FormField", GetType(UIWidgetDataListFilterFieldActionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("DataListField", GetType(UIWidgetDataListFieldActionContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Stores the value before notifying, so a handler that reads Item back sees the new
            ' value. The event fires on every assignment, even when the value has not changed.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute, such as ParameterFieldID="Amount". When the value is Nothing the
    ''' attribute is left out, and reading that XML leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParameterFieldID() As String
        Get
            Return Me.parameterFieldIDField
        End Get
        Set
            Me.parameterFieldIDField = value
            Me.RaisePropertyChanged("ParameterFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only through RaisePropertyChanged. When no handler is attached, RaiseEvent does
    ''' nothing, so setters never fail for lack of listeners.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The name passed in must match the property name exactly, because binding listeners compare
    ''' it against property names to decide what to refresh.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Serializes as an element whose entire text content is Value. It is one of the three shapes that
''' UIWidgetDataListShowPageActionParameter.Item accepts, under the element name FormField.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListFilterFieldActionContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    ''' <summary>
    ''' XmlText maps the element's inner text, not a child element or attribute. For example,
    ''' FormField with text Amount reads back with Value = "Amount", and a Nothing Value writes an
    ''' empty element.
    ''' </summary>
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
    
    ''' <summary>
    ''' Same notification helper as the other classes. The setter above passes "Value" so that
    ''' listeners can tell which property changed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Groups reload triggers with link actions. The wrapper and its children live in the
''' bb_dorvetec_uiwidget namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListFilterOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as a single ReloadTriggers child element placed before LinkActions, as Order 0
    ''' and 1 require. When it is Nothing, the element is omitted.
    ''' </summary>
    Private reloadTriggersField As UIWidgetDataListFilterReloadTriggers
    
    Private linkActionsField() As UIWidgetDataFormLinkAction
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReloadTriggers() As UIWidgetDataListFilterReloadTriggers
        Get
            Return Me.reloadTriggersField
        End Get
        Set
            Me.reloadTriggersField = value
            Me.RaisePropertyChanged("ReloadTriggers")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray writes a LinkActions wrapper with one LinkAction child per entry, so two entries
    ''' give two LinkAction elements inside it. A Nothing array omits the wrapper, and IsNullable
    ''' false means items never get an xsi:nil marker.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public Property LinkActions() As UIWidgetDataFormLinkAction()
        Get
            Return Me.linkActionsField
        End Get
        Set
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Lists what makes a filtered data list reload: the actions in TriggerActions and the fields in
''' TriggerFields, each written as its own wrapped array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataListFilterReloadTriggers
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing and an empty array serialize differently. Nothing drops the TriggerActions wrapper,
    ''' while an empty array writes an empty wrapper element.
    ''' </summary>
    Private triggerActionsField() As UIWidgetAction
    
    Private triggerFieldsField() As UIWidgetField
    
    ''' <summary>
    ''' Order 0 puts TriggerActions ahead of TriggerFields. Once any member of a class sets Order,
    ''' XmlSerializer requires every element member of that class to set one, so a new element
    ''' property here also needs an Order.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TriggerAction", IsNullable:=false)>  _
    Public Property TriggerActions() As UIWidgetAction()
        Get
            Return Me.triggerActionsField
        End Get
        Set
            Me.triggerActionsField = value
            Me.RaisePropertyChanged("TriggerActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as a TriggerField element inside a TriggerFields wrapper, after all
    ''' TriggerAction entries.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TriggerField", IsNullable:=false)>  _
    Public Property TriggerFields() As UIWidgetField()
        Get
            Return Me.triggerFieldsField
        End Get
        Set
            Me.triggerFieldsField = value
            Me.RaisePropertyChanged("TriggerFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes a "more" link. ShowPage is a child element that says which page the link opens, while
''' Caption and CaptionResourceKey are attributes that supply its text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetMoreLink
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private showPageField As UIWidgetMoreLinkShowPageActionDescriptor
    
    ''' <summary>
    ''' Initialized to "" to match DefaultValue(""). A new object and one read from XML without the
    ''' attribute therefore both hold "", and both skip the attribute when written.
    ''' </summary>
    Private captionField As String = ""
    
    Private captionResourceKeyField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShowPage() As UIWidgetMoreLinkShowPageActionDescriptor
        Get
            Return Me.showPageField
        End Get
        Set
            Me.showPageField = value
            Me.RaisePropertyChanged("ShowPage")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue("") makes the serializer omit the attribute when Caption is "", so Caption=""
    ''' never appears but Caption="More" does. If this default and the field initializer ever
    ''' differed, a missing attribute would read back as the initializer's value.
    ''' </summary>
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
    ''' Follows the same default rule as Caption: it is written only when it differs from "", and a
    ''' missing attribute leaves it "".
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Options for a gallery: an ordered list of categories plus a thumbnail image key. The key is
''' written as an attribute, and the categories as a wrapped Category array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetGalleryOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private categoriesField() As UIWidgetGalleryCategory
    
    Private thumbnailImageKeyField As String
    
    ''' <summary>
    ''' Each non-Nothing entry becomes a Category element inside a Categories wrapper. Order 0 keeps
    ''' the array as the first child element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=false)>  _
    Public Property Categories() As UIWidgetGalleryCategory()
        Get
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
            Me.RaisePropertyChanged("Categories")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no DefaultValue, so the attribute is written whenever the key is not Nothing, including
    ''' when it is an empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ThumbnailImageKey() As String
        Get
            Return Me.thumbnailImageKeyField
        End Get
        Set
            Me.thumbnailImageKeyField = value
            Me.RaisePropertyChanged("ThumbnailImageKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A single named gallery category that serializes as one Name attribute on a Category element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetGalleryCategory
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class TableSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Column definitions for the table. Each entry is a concrete subclass of FieldBaseType, and
    ''' its element name, such as TextField or DateField, tells the reader which class to create.
    ''' </summary>
    Private fieldsField() As FieldBaseType
    
    Private checkConstraintsField() As CheckConstraintType
    
    Private indexesField() As IndexType
    
    Private triggersField() As Trigger
    
    ''' <summary>
    ''' Tablename and TranslationField carry no DefaultValue. They are written whenever they are not
    ''' Nothing and stay Nothing when their attribute is absent.
    ''' </summary>
    Private tablenameField As String
    
    Private translationFieldField As String
    
    ''' <summary>
    ''' Each Boolean initializer matches its DefaultValue, so an attribute missing from the XML
    ''' reads back as the same value a new object starts with.
    ''' </summary>
    Private customIdentifierField As Boolean = False
    
    ''' <summary>
    ''' Starts as "8" to match DefaultValueAttribute("8"). LookupIDPrefix is written only when it
    ''' differs from "8", and a missing attribute reads back as "8".
    ''' </summary>
    Private lookupIDPrefixField As String = "8"
    
    Private isBuiltInField As Boolean = False
    
    Private isCustomizableField As Boolean = False
    
    Private primaryKeyAsForeignKeyTablenameField As String
    
    ''' <summary>
    ''' EnableAuditTrail and WarnOnMissingIndexes start True, matching their DefaultValue(true).
    ''' They appear in the XML only when set to False, as in EnableAuditTrail="false".
    ''' </summary>
    Private enableAuditTrailField As Boolean = True
    
    ''' <summary>
    ''' Sets the FileGroup value that a new TableSpec carries before any XML is read.
    ''' </summary>
    Private fileGroupField As TableSpecFileGroup = TableSpecFileGroup.DEFGROUP
    
    Private warnOnMissingIndexesField As Boolean = True
    
    Private useNewSequentialIdField As Boolean = False
    
    Private deferForeignKeyCreationField As Boolean = False
    
    ''' <summary>
    ''' The 27 item attributes map element names to field classes, and they name the same 27 types
    ''' as the XmlInclude list on FieldBaseType. A new field class needs an entry here to be written
    ''' inside Fields. YearField and BinaryField map to TableSpecYearField and TableSpecBinaryField.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MoneyField", GetType(MoneyFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ImageField", GetType(ImageFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MonthDayField", GetType(MonthDayFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ForeignKeyField", GetType(ForeignKeyFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("NumberField", GetType(NumberFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MemoField", GetType(MemoFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("YearField", GetType(TableSpecYearField), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("XMLField", GetType(XMLFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("WebAddressField", GetType(WebAddressFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TimeField", GetType(TimeFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TextField", GetType(TextFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("HourMinuteField", GetType(HourMinuteFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("HierarchyField", GetType(HierarchyFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GuidField", GetType(GuidFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FuzzyDateField", GetType(FuzzyDateFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EnumField", GetType(EnumFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EncryptedField", GetType(EncryptedFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EmailAddressField", GetType(EmailAddressFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DecimalField", GetType(DecimalFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DateWithTimeOffsetField", GetType(DateWithTimeOffsetFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DateField", GetType(DateFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ComputedColumnField", GetType(ComputedColumnFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("CodeTableField", GetType(CodeTableFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BooleanField", GetType(BooleanFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SequenceField", GetType(SequenceFieldType), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BinaryField", GetType(TableSpecBinaryField), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("RowVersionField", GetType(RowVersionFieldType), IsNullable:=false)>  _
    Public Property Fields() As FieldBaseType()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' CheckConstraints, Indexes and Triggers follow Fields through Order values 1 to 3. Each
    ''' wrapper is written only when its array is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("CheckConstraint", IsNullable:=false)>  _
    Public Property CheckConstraints() As CheckConstraintType()
        Get
            Return Me.checkConstraintsField
        End Get
        Set
            Me.checkConstraintsField = value
            Me.RaisePropertyChanged("CheckConstraints")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is written as an Index element inside an Indexes wrapper, after the check
    ''' constraints.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Index", IsNullable:=false)>  _
    Public Property Indexes() As IndexType()
        Get
            Return Me.indexesField
        End Get
        Set
            Me.indexesField = value
            Me.RaisePropertyChanged("Indexes")
        End Set
    End Property
    
    ''' <summary>
    ''' No element name is given, so each item is written under its type name, Trigger, inside a
    ''' Triggers wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property Triggers() As Trigger()
        Get
            Return Me.triggersField
        End Get
        Set
            Me.triggersField = value
            Me.RaisePropertyChanged("Triggers")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tablename() As String
        Get
            Return Me.tablenameField
        End Get
        Set
            Me.tablenameField = value
            Me.RaisePropertyChanged("Tablename")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TranslationField() As String
        Get
            Return Me.translationFieldField
        End Get
        Set
            Me.translationFieldField = value
            Me.RaisePropertyChanged("TranslationField")
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean attributes with DefaultValue(false) are written only when True, such as
    ''' CustomIdentifier="true". When the attribute is absent, the property keeps its False
    ''' initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property CustomIdentifier() As Boolean
        Get
            Return Me.customIdentifierField
        End Get
        Set
            Me.customIdentifierField = value
            Me.RaisePropertyChanged("CustomIdentifier")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("8")>  _
    Public Property LookupIDPrefix() As String
        Get
            Return Me.lookupIDPrefixField
        End Get
        Set
            Me.lookupIDPrefixField = value
            Me.RaisePropertyChanged("LookupIDPrefix")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsBuiltIn() As Boolean
        Get
            Return Me.isBuiltInField
        End Get
        Set
            Me.isBuiltInField = value
            Me.RaisePropertyChanged("IsBuiltIn")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no default, so it is omitted only when it is Nothing. Reading XML without the attribute
    ''' leaves it Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyAsForeignKeyTablename() As String
        Get
            Return Me.primaryKeyAsForeignKeyTablenameField
        End Get
        Set
            Me.primaryKeyAsForeignKeyTablenameField = value
            Me.RaisePropertyChanged("PrimaryKeyAsForeignKeyTablename")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property EnableAuditTrail() As Boolean
        Get
            Return Me.enableAuditTrailField
        End Get
        Set
            Me.enableAuditTrailField = value
            Me.RaisePropertyChanged("EnableAuditTrail")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute holding the enum member's XML name. The attribute is skipped when
    ''' the value equals the declared default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property FileGroup() As TableSpecFileGroup
        Get
            Return Me.fileGroupField
        End Get
        Set
            Me.fileGroupField = value
            Me.RaisePropertyChanged("FileGroup")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property WarnOnMissingIndexes() As Boolean
        Get
            Return Me.warnOnMissingIndexesField
        End Get
        Set
            Me.warnOnMissingIndexesField = value
            Me.RaisePropertyChanged("WarnOnMissingIndexes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseNewSequentialId() As Boolean
        Get
            Return Me.useNewSequentialIdField
        End Get
        Set
            Me.useNewSequentialIdField = value
            Me.RaisePropertyChanged("UseNewSequentialId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DeferForeignKeyCreation() As Boolean
        Get
            Return Me.deferForeignKeyCreationField
        End Get
        Set
            Me.deferForeignKeyCreationField = value
            Me.RaisePropertyChanged("DeferForeignKeyCreation")
        End Set
    End Property
End Class

''' <summary>
''' Defines a binary column with a name, a required flag, a size and a uniqueness flag. It gets
''' Description and change notification from FieldBaseType, and inside TableSpec.Fields it appears
''' as a BinaryField element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class TableSpecBinaryField
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' Starts at 0, matching DefaultValue(0). Size is therefore written only when nonzero, and a
    ''' missing attribute reads as 0. Nothing here rejects negative values.
    ''' </summary>
    Private sizeField As Integer = 0
    
    Private isUniqueField As Boolean = False
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Calls the protected helper on FieldBaseType, because VB allows RaiseEvent only in
            ' the class that declares the event. Listeners on the base PropertyChanged event
            ' receive "Name".
            Me.RaisePropertyChanged("Name")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Size() As Integer
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
            Me.RaisePropertyChanged("Size")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsUnique() As Boolean
        Get
            Return Me.isUniqueField
        End Get
        Set
            Me.isUniqueField = value
            Me.RaisePropertyChanged("IsUnique")
        End Set
    End Property
End Class

''' <summary>
''' Abstract root of every field class. XmlInclude tells the serializer about each subclass, so a
''' field held in a member typed FieldBaseType without an element-name list is written with an
''' xsi:type naming its class. Because the class is MustInherit, the serializer cannot create a
''' plain FieldBaseType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpecBinaryField)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RowVersionFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MonthDayFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DateWithTimeOffsetFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ImageFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebAddressFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EmailAddressFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(XMLFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TextFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EncryptedFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EnumFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TableSpecYearField)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SequenceFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(NumberFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MoneyFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MemoFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HourMinuteFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HierarchyFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GuidFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FuzzyDateFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ForeignKeyFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DecimalFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ComputedColumnFieldType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DateFieldType))>  _
Public MustInherit Class FieldBaseType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the one attribute that every field class shares. It is written on each field element,
    ''' next to that subclass's own attributes.
    ''' </summary>
    Private descriptionField As String
    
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The only place that raises PropertyChanged for field classes. Every subclass setter routes
    ''' its notification through here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
