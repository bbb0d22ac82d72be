Option Strict On
Option Explicit On

' Data types the service reference names (field types of table specs, catalog specs, page actions,
' KPI, report and web page types) and no other of its files defines, with the fields of part 004's types of
' the same names (same XML).


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Partial Public Class ActionGroup
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the array exactly as the setter received it. Writing into an element of that array
    ''' later changes what gets serialized but raises no PropertyChanged, because notification only
    ''' happens when a whole new array is assigned through Actions.
    ''' </summary>
    Private actionsField() As PageActionType
    
    ''' <summary>
    ''' Every property setter in this class routes its own name through RaisePropertyChanged to this
    ''' event. A binding or listener attached here therefore hears about each assignment, including
    ''' one that stores the same value again.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Action", IsNullable:=false)>  _
    Public Property Actions() As PageActionType()
        Get
            ' XmlArray(Order:=0) writes an Actions wrapper holding one Action child per entry, and
            ' Nothing entries are not written as nil items. A Nothing array writes no wrapper, and
            ' reading XML without the wrapper leaves this Nothing, so callers need a null check
            ' before looping.
            Return Me.actionsField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads Actions back
            ' inside PropertyChanged already sees the new array.
            Me.actionsField = value
            ' The literal must equal the property name exactly, because listeners match on the
            ' string. Renaming the property without updating this text would leave bound views
            ' stale with no error.
            Me.RaisePropertyChanged("Actions")
        End Set
    End Property
    
    ''' <summary>
    ''' This is Protected rather than Private so that derived classes can raise the same event for
    ''' members they add. It is the only place in this class that raises PropertyChanged.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached. Otherwise handlers run
        ' synchronously on the setter's thread, and an exception thrown by a handler propagates
        ' out through the setter that made the change.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Partial Public Class BatchAddressValidation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing array for AddressDescriptors. Each element is a complete descriptor for one set of
    ''' address field IDs, and the array is kept by reference as assigned.
    ''' </summary>
    Private addressDescriptorsField() As BatchAddressValidationAddressDescriptor
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddressDescriptor", IsNullable:=false)>  _
    Public Property AddressDescriptors() As BatchAddressValidationAddressDescriptor()
        Get
            ' Serialized as an AddressDescriptors wrapper with AddressDescriptor children. An
            ' empty wrapper reads back as a zero-length array, while a missing wrapper reads back
            ' as Nothing, so callers can tell the two cases apart.
            Return Me.addressDescriptorsField
        End Get
        Set
            Me.addressDescriptorsField = value
            ' Raised once for the whole array. Adding or replacing descriptors inside the existing
            ' array is invisible to listeners unless the array itself is reassigned.
            Me.RaisePropertyChanged("AddressDescriptors")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is built for each call and carries only the name, so
        ' handlers must read the property again to learn the new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_batchtype")>  _
Partial Public Class BatchAddressValidationAddressDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' EditDataFormID is a Guid, a value type with no DefaultValueAttribute. Nothing in this class
    ''' stops it being written as an attribute even when it was never set.
    ''' </summary>
    Private editDataFormIDField As System.Guid
    
    ''' <summary>
    ''' Name, and NameResourceKey below, carry no default marker. A Nothing string omits the
    ''' attribute on write and reads back as Nothing when the attribute is absent.
    ''' </summary>
    Private nameField As String
    
    Private nameResourceKeyField As String
    
    ''' <summary>
    ''' Each string field from here down is stored verbatim and written as an XML attribute named
    ''' after its property. Nothing in this class checks that a value refers to an existing field or
    ''' that two of the values differ.
    ''' </summary>
    Private addressFieldIDField As String
    
    Private cityFieldIDField As String
    
    Private postcodeFieldIDField As String
    
    Private stateFieldIDField As String
    
    Private countryFieldIDField As String
    
    ''' <summary>
    ''' No explicit XML name is given, so the capitalisation of the property names DPCFieldID,
    ''' LOTFieldID and CARTFieldID is the attribute name. Changing the casing changes the wire
    ''' format, because XML names are case-sensitive.
    ''' </summary>
    Private dPCFieldIDField As String
    
    Private lOTFieldIDField As String
    
    Private cARTFieldIDField As String
    
    Private certificationDataFieldIDField As String
    
    Private congressionalDistrictFieldIDField As String
    
    Private countyFieldIDField As String
    
    Private omitFromValidationFieldIDField As String
    
    Private addressIDFieldIDField As String
    
    ''' <summary>
    ''' ParentFieldID is declared last, but attributes carry no order in XML, so the declaration
    ''' order here has no effect on reading or writing.
    ''' </summary>
    Private parentFieldIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EditDataFormID() As System.Guid
        Get
            ' The getter returns the stored Guid by value, so a caller cannot alter the field
            ' through the returned copy.
            Return Me.editDataFormIDField
        End Get
        Set
            Me.editDataFormIDField = value
            ' Like every setter in this class, this raises PropertyChanged with no equality check,
            ' even when the new value equals the old one.
            Me.RaisePropertyChanged("EditDataFormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Assigning Nothing is accepted and notifies listeners. The next serialization then
            ' drops the Name attribute altogether.
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameResourceKey() As String
        Get
            Return Me.nameResourceKeyField
        End Get
        Set
            Me.nameResourceKeyField = value
            Me.RaisePropertyChanged("NameResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddressFieldID() As String
        Get
            Return Me.addressFieldIDField
        End Get
        Set
            Me.addressFieldIDField = value
            Me.RaisePropertyChanged("AddressFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CityFieldID() As String
        Get
            Return Me.cityFieldIDField
        End Get
        Set
            Me.cityFieldIDField = value
            Me.RaisePropertyChanged("CityFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PostcodeFieldID() As String
        Get
            Return Me.postcodeFieldIDField
        End Get
        Set
            Me.postcodeFieldIDField = value
            Me.RaisePropertyChanged("PostcodeFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StateFieldID() As String
        Get
            Return Me.stateFieldIDField
        End Get
        Set
            Me.stateFieldIDField = value
            Me.RaisePropertyChanged("StateFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CountryFieldID() As String
        Get
            Return Me.countryFieldIDField
        End Get
        Set
            Me.countryFieldIDField = value
            Me.RaisePropertyChanged("CountryFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DPCFieldID() As String
        Get
            Return Me.dPCFieldIDField
        End Get
        Set
            Me.dPCFieldIDField = value
            Me.RaisePropertyChanged("DPCFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LOTFieldID() As String
        Get
            Return Me.lOTFieldIDField
        End Get
        Set
            Me.lOTFieldIDField = value
            Me.RaisePropertyChanged("LOTFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CARTFieldID() As String
        Get
            Return Me.cARTFieldIDField
        End Get
        Set
            Me.cARTFieldIDField = value
            Me.RaisePropertyChanged("CARTFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CertificationDataFieldID() As String
        Get
            Return Me.certificationDataFieldIDField
        End Get
        Set
            Me.certificationDataFieldIDField = value
            Me.RaisePropertyChanged("CertificationDataFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CongressionalDistrictFieldID() As String
        Get
            Return Me.congressionalDistrictFieldIDField
        End Get
        Set
            Me.congressionalDistrictFieldIDField = value
            Me.RaisePropertyChanged("CongressionalDistrictFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CountyFieldID() As String
        Get
            Return Me.countyFieldIDField
        End Get
        Set
            Me.countyFieldIDField = value
            Me.RaisePropertyChanged("CountyFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OmitFromValidationFieldID() As String
        Get
            Return Me.omitFromValidationFieldIDField
        End Get
        Set
            Me.omitFromValidationFieldIDField = value
            ' OmitFromValidationFieldID holds a string like its siblings, not a Boolean, so its
            ' value travels as attribute text and is compared nowhere in this class.
            Me.RaisePropertyChanged("OmitFromValidationFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddressIDFieldID() As String
        Get
            Return Me.addressIDFieldIDField
        End Get
        Set
            Me.addressIDFieldIDField = value
            Me.RaisePropertyChanged("AddressIDFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentFieldID() As String
        Get
            Return Me.parentFieldIDField
        End Get
        Set
            Me.parentFieldIDField = value
            Me.RaisePropertyChanged("ParentFieldID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' All the properties of this class share this helper. A single handler on PropertyChanged
        ' sees every change to the descriptor, and the changes are distinguished only by the name
        ' string.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class BooleanFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' This class declares no event of its own. PropertyChanged and RaisePropertyChanged come from
    ''' FieldBaseType, as they do for the other table field classes in this file.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' The initializer and DefaultValueAttribute(False) must agree. The serializer omits the
    ''' attribute when the value is False, and when reading XML without the attribute the
    ''' initializer is what leaves False in place. For example, DefaultValue=True writes
    ''' DefaultValue="true", while False writes nothing.
    ''' </summary>
    Private defaultValueField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Me.RaisePropertyChanged resolves to the inherited member, so this notifies through
            ' the base class's event rather than an event declared here.
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property DefaultValue() As Boolean
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Partial Public Class CalendarDefaultValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' FieldID is a plain string attribute that links this default to a form field by ID. It is not
    ''' checked against any form here.
    ''' </summary>
    Private fieldIDField As String
    
    ''' <summary>
    ''' Source has no DefaultValueAttribute, so nothing here suppresses writing it. It is written as
    ''' the enum member's name, and a value outside the enum's defined members makes the serializer
    ''' fail when writing.
    ''' </summary>
    Private sourceField As CalendarDefaultValueSourceType
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Source() As CalendarDefaultValueSourceType
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
            Me.RaisePropertyChanged("Source")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The field is stored before this raise, so handlers that read Source inside the event see
        ' the new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Partial Public Class CalendarDefaultValues
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Items uses XmlElement("DefaultValue") rather than XmlArray, so entries appear as repeated
    ''' DefaultValue children directly under this element, with no wrapper. Reading an element that
    ''' has none leaves Items as Nothing rather than an empty array.
    ''' </summary>
    Private itemsField() As CalendarDefaultValue
    
    ''' <summary>
    ''' The True initializer matches DefaultValueAttribute(True). The attribute appears in XML only
    ''' when it is set to False, as IncludeTimeOnDate="false", and an absent attribute means True on
    ''' read.
    ''' </summary>
    Private includeTimeOnDateField As Boolean = True
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("DefaultValue", Order:=0)>  _
    Public Property Items() As CalendarDefaultValue()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            ' The notification uses the property name "Items", not the XML element name
            ' DefaultValue, and listeners key on the property name.
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property IncludeTimeOnDate() As Boolean
        Get
            Return Me.includeTimeOnDateField
        End Get
        Set
            Me.includeTimeOnDateField = value
            Me.RaisePropertyChanged("IncludeTimeOnDate")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Partial Public Class CalendarShowAddDataForm
    Inherits ShowAddDataFormActionDescriptor
    
    ''' <summary>
    ''' This class adds one element to the members inherited from ShowAddDataFormActionDescriptor.
    ''' The serializer writes base-class members first, so DefaultValues follows the inherited
    ''' FormDefaultValues in the XML.
    ''' </summary>
    Private defaultValuesField As CalendarDefaultValues
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DefaultValues() As CalendarDefaultValues
        Get
            ' Returns the stored reference. One CalendarDefaultValues object may be assigned to
            ' several actions, and edits made through one holder are seen by all of them.
            Return Me.defaultValuesField
        End Get
        Set
            Me.defaultValuesField = value
            ' RaisePropertyChanged here is the base class's Protected helper, so this property
            ' notifies through the base's PropertyChanged event.
            Me.RaisePropertyChanged("DefaultValues")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_calendar")>  _
Partial Public Class CalendarShowDataForm
    Inherits ShowDataFormActionDescriptor
    
    ''' <summary>
    ''' Mirrors CalendarShowAddDataForm but derives from ShowDataFormActionDescriptor. Because the
    ''' two bases are separate classes, code that needs calendar defaults from either kind of action
    ''' must test for both types.
    ''' </summary>
    Private defaultValuesField As CalendarDefaultValues
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DefaultValues() As CalendarDefaultValues
        Get
            ' Returns Nothing when the XML had no DefaultValues element, because the calendar
            ' defaults are optional at this level.
            Return Me.defaultValuesField
        End Get
        Set
            Me.defaultValuesField = value
            Me.RaisePropertyChanged("DefaultValues")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class CheckConstraintType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Name labels the check constraint. No uniqueness across a table's constraints is enforced
    ''' here.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' The expression is held as raw text and never parsed in this class. Characters such as &lt;
    ''' and &amp; are escaped by the serializer on write and restored on read, so "Amount &lt; 0" is
    ''' stored with the less-than sign escaped inside the attribute.
    ''' </summary>
    Private checkExpressionField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CheckExpression() As String
        Get
            Return Me.checkExpressionField
        End Get
        Set
            Me.checkExpressionField = value
            Me.RaisePropertyChanged("CheckExpression")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class CodeTableFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' Name has no default marker, so a Nothing value simply leaves the attribute out.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' CodeTable is carried as a verbatim string attribute, and nothing in this class validates the
    ''' text.
    ''' </summary>
    Private codeTableField As String
    
    ''' <summary>
    ''' Required defaults to False here, while DecimalFieldType and MoneyFieldType default it to
    ''' True. In each class the initializer and DefaultValueAttribute pair decide which value is
    ''' left out, so a False here writes nothing.
    ''' </summary>
    Private requiredField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CodeTable() As String
        Get
            Return Me.codeTableField
        End Get
        Set
            Me.codeTableField = value
            Me.RaisePropertyChanged("CodeTable")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class ComputedColumnFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Expression is stored and serialized as text only. This class neither parses nor evaluates
    ''' it.
    ''' </summary>
    Private expressionField As String
    
    ''' <summary>
    ''' The order of attributes in the declaration (DefaultValue before XmlAttribute) makes no
    ''' difference. As elsewhere, False is omitted on write and is the value left in place when the
    ''' attribute is absent.
    ''' </summary>
    Private persistedField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Expression() As String
        Get
            Return Me.expressionField
        End Get
        Set
            Me.expressionField = value
            Me.RaisePropertyChanged("Expression")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Persisted() As Boolean
        Get
            Return Me.persistedField
        End Get
        Set
            Me.persistedField = value
            Me.RaisePropertyChanged("Persisted")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_customuimodelmetadata", IsNullable:=False),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_customuimodelmetadata")>  _
Partial Public Class CustomUIModelMetadata
    Inherits CatalogBase
    
    ''' <summary>
    ''' This class also carries an XmlRoot, so it can be the top element of a document. Its child
    ''' elements must appear as ResourceFile, FormMetaData, LastUpdatedSource, following their Order
    ''' values.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' FormMetaData is written in the commontypes namespace, although this class has its own
    ''' namespace. An element with the right name but the wrong namespace is treated as unknown and
    ''' skipped on read, which leaves this Nothing.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' LastUpdatedSource wraps a choice between two source kinds. DataLastUpdatedSource below shows
    ''' how the element name picks the type.
    ''' </summary>
    Private lastUpdatedSourceField As DataLastUpdatedSource
    
    ''' <summary>
    ''' HelpKey, FormHeader and FormHeaderResourceKey start as "" and are marked DefaultValue(""),
    ''' so an empty value is left out of the XML and an absent attribute reads back as "". Assigning
    ''' Nothing also writes nothing, and after a round trip the value comes back as "", not Nothing.
    ''' </summary>
    Private helpKeyField As String = ""
    
    Private formHeaderField As String = ""
    
    Private formHeaderResourceKeyField As String = ""
    
    ''' <summary>
    ''' ViewOnly defaults to False, so the only form of it that is ever written is ViewOnly="true".
    ''' </summary>
    Private viewOnlyField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=1)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property LastUpdatedSource() As DataLastUpdatedSource
        Get
            Return Me.lastUpdatedSourceField
        End Get
        Set
            Me.lastUpdatedSourceField = value
            Me.RaisePropertyChanged("LastUpdatedSource")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property FormHeader() As String
        Get
            Return Me.formHeaderField
        End Get
        Set
            Me.formHeaderField = value
            Me.RaisePropertyChanged("FormHeader")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FormHeaderResourceKey() As String
        Get
            Return Me.formHeaderResourceKeyField
        End Get
        Set
            Me.formHeaderResourceKeyField = value
            Me.RaisePropertyChanged("FormHeaderResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ViewOnly() As Boolean
        Get
            Return Me.viewOnlyField
        End Get
        Set
            Me.viewOnlyField = value
            Me.RaisePropertyChanged("ViewOnly")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_dataformaddin"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_dataformaddin", IsNullable:=False)>  _
Partial Public Class DataFormAddInSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' DataFormAddIn names the component through a ComponentIdentifier. It is the only child
    ''' element, so Order:=0 has nothing to be ordered against.
    ''' </summary>
    Private dataFormAddInField As ComponentIdentifier
    
    ''' <summary>
    ''' DataFormInstanceID is a Guid attribute. Being a value type with no default marker, it has
    ''' nothing here that suppresses writing it.
    ''' </summary>
    Private dataFormInstanceIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormAddIn() As ComponentIdentifier
        Get
            Return Me.dataFormAddInField
        End Get
        Set
            Me.dataFormAddInField = value
            Me.RaisePropertyChanged("DataFormAddIn")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class DataLastUpdatedSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either a FormFieldLastUpdatedSource or an OlapDataSourceLastUpdatedSource. The two
    ''' XmlElement attributes map the element names FormField and OlapDataSource to those types.
    ''' </summary>
    Private itemField As Object
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FormField", GetType(FormFieldLastUpdatedSource), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("OlapDataSource", GetType(OlapDataSourceLastUpdatedSource), Order:=0)>  _
    Public Property Item() As Object
        Get
            ' The property is typed as Object, so callers must check the runtime type with TypeOf
            ' before using the value.
            Return Me.itemField
        End Get
        Set
            ' On write, the serializer picks the element name from the runtime type of the stored
            ' object. Any other type is accepted by this setter, but it makes serialization fail
            ' because no element name is mapped to it.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class DateFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Required starts False and is written only as Required="true".
    ''' </summary>
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' DefaultValue is a string here, unlike BooleanFieldType's Boolean. It is carried verbatim and
    ''' not parsed as a date, so any text is accepted.
    ''' </summary>
    Private defaultValueField As String
    
    ''' <summary>
    ''' IncludeTime starts True and is written only when False. Reading XML without the attribute
    ''' leaves True.
    ''' </summary>
    Private includeTimeField As Boolean = True
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As String
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property IncludeTime() As Boolean
        Get
            Return Me.includeTimeField
        End Get
        Set
            Me.includeTimeField = value
            Me.RaisePropertyChanged("IncludeTime")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class DateWithTimeOffsetFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' DefaultValue is free text, as in DateFieldType. Nothing checks it against Precision or any
    ''' date format.
    ''' </summary>
    Private defaultValueField As String
    
    ''' <summary>
    ''' Precision defaults to 3, matching DefaultValueAttribute(3). Precision=3 is left out of the
    ''' XML, Precision=7 writes Precision="7", and a missing attribute reads back as 3. No range is
    ''' enforced, so a negative number passes through unchanged.
    ''' </summary>
    Private precisionField As Integer = 3
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As String
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(3),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Precision() As Integer
        Get
            Return Me.precisionField
        End Get
        Set
            Me.precisionField = value
            Me.RaisePropertyChanged("Precision")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class DecimalFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Precision 20 and Scale 4 are both defaults. A field with Precision=20 and Scale=4 writes
    ''' neither attribute, while Precision=18 and Scale=2 writes both. Nothing here checks that
    ''' Scale does not exceed Precision.
    ''' </summary>
    Private precisionField As Integer = 20
    
    Private scaleField As Integer = 4
    
    ''' <summary>
    ''' DefaultValueAttribute(GetType(Decimal), "0") builds a Decimal zero through a type converter,
    ''' so it compares equal to this Decimal field and zero is left out. Other values are written in
    ''' invariant form, for example 12.5 as "12.5" regardless of the current culture.
    ''' </summary>
    Private defaultValueField As Decimal = 0
    
    ''' <summary>
    ''' Required starts True here, the reverse of most field types in this file. Only
    ''' Required="false" appears in XML, and an absent attribute means True.
    ''' </summary>
    Private requiredField As Boolean = True
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(20),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Precision() As Integer
        Get
            Return Me.precisionField
        End Get
        Set
            Me.precisionField = value
            Me.RaisePropertyChanged("Precision")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(4),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Scale() As Integer
        Get
            Return Me.scaleField
        End Get
        Set
            Me.scaleField = value
            Me.RaisePropertyChanged("Scale")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As Decimal
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class EmailAddressFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' IsUnique defaults to False, so only IsUnique="true" is ever written.
    ''' </summary>
    Private isUniqueField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class EncryptedFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' PlainTextLength is an Integer with no default marker, so it is written even when unset, as
    ''' 0. Nothing ties it to a maximum.
    ''' </summary>
    Private plainTextLengthField As Integer
    
    ''' <summary>
    ''' SupportsSearch follows the same rule as the other False-defaulted flags: it is written only
    ''' when True.
    ''' </summary>
    Private supportsSearchField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PlainTextLength() As Integer
        Get
            Return Me.plainTextLengthField
        End Get
        Set
            Me.plainTextLengthField = value
            Me.RaisePropertyChanged("PlainTextLength")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SupportsSearch() As Boolean
        Get
            Return Me.supportsSearchField
        End Get
        Set
            Me.supportsSearchField = value
            Me.RaisePropertyChanged("SupportsSearch")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class EnumFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' EnumValues is the only child element (Order:=0). Name, DefaultValue and IsUnique are
    ''' attributes, so their declaration order does not matter.
    ''' </summary>
    Private enumValuesField() As EnumValueType
    
    Private nameField As String
    
    ''' <summary>
    ''' DefaultValue is a Byte with no default marker, so nothing here suppresses writing it. Its
    ''' range is 0 to 255, and XML such as DefaultValue="300" fails to deserialize. Nothing here
    ''' checks that it matches one of the EnumValues IDs.
    ''' </summary>
    Private defaultValueField As Byte
    
    Private isUniqueField As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EnumValue", IsNullable:=False)>  _
    Public Property EnumValues() As EnumValueType()
        Get
            ' Written as an EnumValues wrapper with EnumValue children, and Nothing entries are
            ' skipped rather than written as nil.
            Return Me.enumValuesField
        End Get
        Set
            Me.enumValuesField = value
            Me.RaisePropertyChanged("EnumValues")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As Byte
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class EnumValueType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID is a Byte like EnumFieldType.DefaultValue, which limits distinct IDs to 0 through 255.
    ''' Duplicate IDs are not detected here.
    ''' </summary>
    Private iDField As Byte
    
    ''' <summary>
    ''' Translation is a plain string attribute paired with ID. A Nothing value omits it.
    ''' </summary>
    Private translationField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Byte
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Translation() As String
        Get
            Return Me.translationField
        End Get
        Set
            Me.translationField = value
            Me.RaisePropertyChanged("Translation")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_flashdash", IsNullable:=False)>  _
Partial Public Class FlashDashSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' XmlDataItems serializes as an XmlDataItems wrapper of XmlData children, and each child is a
    ''' FlashDashSpecXmlDataDescriptor.
    ''' </summary>
    Private xmlDataItemsField() As FlashDashSpecXmlDataDescriptor
    
    ''' <summary>
    ''' UI holds a FlashDashSpecUIDescriptor, the same type each XmlData item carries in its own UI
    ''' element, so a UI choice can appear at both levels.
    ''' </summary>
    Private uIField As FlashDashSpecUIDescriptor
    
    ''' <summary>
    ''' AlterExistingPages is written in the pagedefinition namespace, not the flashdash namespace
    ''' of this class. The element's namespace must match on read, or the element is skipped.
    ''' </summary>
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' SecurityUIFolder is a qualified attribute in the commontypes namespace, so it is written
    ''' with that namespace's prefix. An unprefixed SecurityUIFolder attribute does not match it on
    ''' read.
    ''' </summary>
    Private securityUIFolderField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("XmlData", IsNullable:=False)>  _
    Public Property XmlDataItems() As FlashDashSpecXmlDataDescriptor()
        Get
            Return Me.xmlDataItemsField
        End Get
        Set
            Me.xmlDataItemsField = value
            Me.RaisePropertyChanged("XmlDataItems")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property UI() As FlashDashSpecUIDescriptor
        Get
            Return Me.uIField
        End Get
        Set
            Me.uIField = value
            Me.RaisePropertyChanged("UI")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=2)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecComponentDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ComponentID is the only member. This class is one of the two choices a
    ''' FlashDashSpecUIDescriptor can hold, under the element name Component.
    ''' </summary>
    Private componentIDField As ComponentIdentifier
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ComponentID() As ComponentIdentifier
        Get
            Return Me.componentIDField
        End Get
        Set
            Me.componentIDField = value
            Me.RaisePropertyChanged("ComponentID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecDataListDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ParameterValues is a wrapper of ParameterValue children, each an ID and Value string pair.
    ''' </summary>
    Private parameterValuesField() As FlashDashSpecDataListParameter
    
    ''' <summary>
    ''' DataListID is a Guid attribute with no default marker, so nothing here suppresses writing
    ''' it.
    ''' </summary>
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' VariableName is a plain string attribute. Uniqueness among sibling data lists is not
    ''' checked.
    ''' </summary>
    Private variableNameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", IsNullable:=false)>  _
    Public Property ParameterValues() As FlashDashSpecDataListParameter()
        Get
            Return Me.parameterValuesField
        End Get
        Set
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property VariableName() As String
        Get
            Return Me.variableNameField
        End Get
        Set
            Me.variableNameField = value
            Me.RaisePropertyChanged("VariableName")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecDataListParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID and Value are child elements, not attributes, written in that order. A Nothing string
    ''' omits its element, while "" writes an empty element that reads back as "".
    ''' </summary>
    Private iDField As String
    
    Private valueField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As String
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecFlashFileDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' File is written as the text of a child element, and the text is kept verbatim.
    ''' </summary>
    Private fileField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property File() As String
        Get
            Return Me.fileField
        End Get
        Set
            Me.fileField = value
            Me.RaisePropertyChanged("File")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecUIDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either a FlashFileDescriptor (element FlashFile) or a ComponentDescriptor (element
    ''' Component). Only one is held at a time, and its runtime type decides which element name is
    ''' written.
    ''' </summary>
    Private itemField As Object
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FlashFile", GetType(FlashDashSpecFlashFileDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("Component", GetType(FlashDashSpecComponentDescriptor), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Any other object type is accepted by this setter but cannot be serialized.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_flashdash")>  _
Partial Public Class FlashDashSpecXmlDataDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' DataLists is a wrapper of DataList children. It is written before UI because of the Order
    ''' values 0 and 1.
    ''' </summary>
    Private dataListsField() As FlashDashSpecDataListDescriptor
    
    Private uIField As FlashDashSpecUIDescriptor
    
    ''' <summary>
    ''' The property is a lowercase name and has no explicit XML name, so the attribute is name in
    ''' lowercase. Renaming the property to Name would change the attribute and break reading
    ''' existing XML.
    ''' </summary>
    Private nameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DataList", IsNullable:=False)>  _
    Public Property DataLists() As FlashDashSpecDataListDescriptor()
        Get
            Return Me.dataListsField
        End Get
        Set
            Me.dataListsField = value
            Me.RaisePropertyChanged("DataLists")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property UI() As FlashDashSpecUIDescriptor
        Get
            Return Me.uIField
        End Get
        Set
            Me.uIField = value
            Me.RaisePropertyChanged("UI")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' The notification string is "name", lowercase to match the property. A listener that
            ' compares against "Name" would miss it.
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class ForeignKeyFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' ForeignTable has no default marker, so a Nothing value leaves the attribute out.
    ''' </summary>
    Private foreignTableField As String
    
    ''' <summary>
    ''' ForeignFieldName defaults to "ID", and ForeignDataType below defaults to "uniqueidentifier".
    ''' Each is omitted from XML when it equals its default and is restored from the initializer
    ''' when absent. For example, ForeignFieldName="CODE" writes that attribute, while a value left
    ''' at "ID" writes none.
    ''' </summary>
    Private foreignFieldNameField As String = "ID"
    
    Private foreignDataTypeField As String = "uniqueidentifier"
    
    ''' <summary>
    ''' OnDelete and Cardinality start from named enum members, while their DefaultValueAttribute is
    ''' given as 0. The initializer is what a missing attribute reads back as.
    ''' </summary>
    Private onDeleteField As OnDeleteEnumType = OnDeleteEnumType.RaiseError
    
    Private cardinalityField As CardinalityEnumType = CardinalityEnumType.ManyToOne
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ForeignTable() As String
        Get
            Return Me.foreignTableField
        End Get
        Set
            Me.foreignTableField = value
            Me.RaisePropertyChanged("ForeignTable")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("ID"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ForeignFieldName() As String
        Get
            Return Me.foreignFieldNameField
        End Get
        Set
            Me.foreignFieldNameField = value
            Me.RaisePropertyChanged("ForeignFieldName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("uniqueidentifier"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ForeignDataType() As String
        Get
            Return Me.foreignDataTypeField
        End Get
        Set
            Me.foreignDataTypeField = value
            Me.RaisePropertyChanged("ForeignDataType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property OnDelete() As OnDeleteEnumType
        Get
            Return Me.onDeleteField
        End Get
        Set
            Me.onDeleteField = value
            Me.RaisePropertyChanged("OnDelete")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Cardinality() As CardinalityEnumType
        Get
            Return Me.cardinalityField
        End Get
        Set
            Me.cardinalityField = value
            Me.RaisePropertyChanged("Cardinality")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldDefaultValueContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A four-way choice among the elements Expression, PageContextID, PageExpressionField and
    ''' SectionField, each bound to one context type. Only one of them is held at a time.
    ''' </summary>
    Private itemField As Object
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SectionField", GetType(SectionFieldContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' Replacing the choice notifies once as "Item", whichever element name the new value
            ' will serialize under.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldDefaultValueType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Value holds the context choice, and FieldID below names the target field as an attribute.
    ''' Together they make one default-value entry that says both where the value goes and where it
    ''' comes from.
    ''' </summary>
    Private valueField As FormFieldDefaultValueContext
    
    ''' <summary>
    ''' FieldID is not checked against the form it is meant to fill.
    ''' </summary>
    Private fieldIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As FormFieldDefaultValueContext
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class FormFieldLastUpdatedSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' FieldID is the only member. This is the FormField choice of DataLastUpdatedSource.
    ''' </summary>
    Private fieldIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class FuzzyDateFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' AllowMonthDay defaults to False and appears in XML only when it is True.
    ''' </summary>
    Private allowMonthDayField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property AllowMonthDay() As Boolean
        Get
            Return Me.allowMonthDayField
        End Get
        Set
            Me.allowMonthDayField = value
            Me.RaisePropertyChanged("AllowMonthDay")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_globalchange"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_globalchange", IsNullable:=False)>  _
Partial Public Class GlobalChangeSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' GlobalChangeSpec is an XML root type. Its child elements follow the Order values:
    ''' ResourceFile, Item, ExpectedDBExceptions, ParametersFormMetaData.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Item is a choice between a CLRCatalogImplementation, written as the element CLRGlobalChange,
    ''' and a String, written as the text of the element CreateProcedureSQL.
    ''' </summary>
    Private itemField As Object
    
    Private expectedDBExceptionsField As ExpectedDBExceptions
    
    Private parametersFormMetaDataField As ParametersFormMetaDataType
    
    Private sPNameField As String
    
    Private displayNameField As String
    
    ''' <summary>
    ''' DisplayNameResourceKey and GlobalChangeFolderResourceKey start as "" with DefaultValue(""),
    ''' so empty keys are left out of the XML. DisplayName and GlobalChangeFolder have no default
    ''' and are omitted only when Nothing.
    ''' </summary>
    Private displayNameResourceKeyField As String = ""
    
    ''' <summary>
    ''' Stored as Description1 but serialized as the XML attribute Description through
    ''' XmlAttribute("Description"). PropertyChanged still reports the property name Description1.
    ''' </summary>
    Private description1Field As String
    
    Private globalChangeFolderField As String
    
    Private globalChangeFolderResourceKeyField As String = ""
    
    Private lookaheadFunctionNameField As String
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CLRGlobalChange", GetType(CLRCatalogImplementation), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("CreateProcedureSQL", GetType(String), Order:=1)>  _
    Public Property Item() As Object
        Get
            ' Callers must test the runtime type, String or CLRCatalogImplementation, before using
            ' the value.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ExpectedDBExceptions() As ExpectedDBExceptions
        Get
            Return Me.expectedDBExceptionsField
        End Get
        Set
            Me.expectedDBExceptionsField = value
            Me.RaisePropertyChanged("ExpectedDBExceptions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ParametersFormMetaData() As ParametersFormMetaDataType
        Get
            Return Me.parametersFormMetaDataField
        End Get
        Set
            Me.parametersFormMetaDataField = value
            Me.RaisePropertyChanged("ParametersFormMetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SPName() As String
        Get
            Return Me.sPNameField
        End Get
        Set
            Me.sPNameField = value
            Me.RaisePropertyChanged("SPName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DisplayNameResourceKey() As String
        Get
            Return Me.displayNameResourceKeyField
        End Get
        Set
            Me.displayNameResourceKeyField = value
            Me.RaisePropertyChanged("DisplayNameResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute("Description")>  _
    Public Property Description1() As String
        Get
            Return Me.description1Field
        End Get
        Set
            Me.description1Field = value
            Me.RaisePropertyChanged("Description1")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GlobalChangeFolder() As String
        Get
            Return Me.globalChangeFolderField
        End Get
        Set
            Me.globalChangeFolderField = value
            Me.RaisePropertyChanged("GlobalChangeFolder")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property GlobalChangeFolderResourceKey() As String
        Get
            Return Me.globalChangeFolderResourceKeyField
        End Get
        Set
            Me.globalChangeFolderResourceKeyField = value
            Me.RaisePropertyChanged("GlobalChangeFolderResourceKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LookaheadFunctionName() As String
        Get
            Return Me.lookaheadFunctionNameField
        End Get
        Set
            Me.lookaheadFunctionNameField = value
            Me.RaisePropertyChanged("LookaheadFunctionName")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class GuidFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' IsUnique follows the False default rule: only IsUnique="true" is written.
    ''' </summary>
    Private isUniqueField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class HierarchyFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' HierarchyFieldType has only Name and carries no Required flag, unlike most field types here.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class HourMinuteFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Required defaults to False and is written only when set.
    ''' </summary>
    Private requiredField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class IdentityType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Seed and Increment start at 1. DefaultValueAttribute(GetType(Long), "1") yields a Long 1, so
    ''' the comparison with these Long fields succeeds and a value of 1 is left out. For example,
    ''' Seed=1000 with Increment=1 writes only Seed="1000".
    ''' </summary>
    Private seedField As Long = 1
    
    ''' <summary>
    ''' Zero or negative increments are stored as given, because this class performs no check.
    ''' </summary>
    Private incrementField As Long = 1
    
    ''' <summary>
    ''' IsUnique starts True here, so only IsUnique="false" is written, the opposite of the field
    ''' types.
    ''' </summary>
    Private isUniqueField As Boolean = True
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "1")>  _
    Public Property Seed() As Long
        Get
            Return Me.seedField
        End Get
        Set
            Me.seedField = value
            Me.RaisePropertyChanged("Seed")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "1")>  _
    Public Property Increment() As Long
        Get
            Return Me.incrementField
        End Get
        Set
            Me.incrementField = value
            Me.RaisePropertyChanged("Increment")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property IsUnique() As Boolean
        Get
            Return Me.isUniqueField
        End Get
        Set
            Me.isUniqueField = value
            Me.RaisePropertyChanged("IsUnique")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class ImageFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' CreateThumbnail defaults to False and is written only as CreateThumbnail="true".
    ''' </summary>
    Private createThumbnailField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property CreateThumbnail() As Boolean
        Get
            Return Me.createThumbnailField
        End Get
        Set
            Me.createThumbnailField = value
            Me.RaisePropertyChanged("CreateThumbnail")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiDashboardPage", [Namespace]:="bb_dorvetec_kpi"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiDashboardPage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlRoot names the element explicitly, so this class can be read as a document whose top
    ''' element is KpiDashboardPage in the kpi namespace.
    ''' </summary>
    Private iDField As Guid
    
    ''' <summary>
    ''' AppUserID is a Guid attribute with no default marker, so nothing here suppresses writing it.
    ''' </summary>
    Private appUserIDField As Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Tabs is a List, not an array. With XmlArrayItem("t"), each tab is written as a short t
    ''' element inside a Tabs wrapper, and the name t is part of the format.
    ''' </summary>
    Private tabsField As List(Of KpiDashboardPageTab)
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AppUserID() As Guid
        Get
            Return Me.appUserIDField
        End Get
        Set
            Me.appUserIDField = value
            Me.RaisePropertyChanged("AppUserID")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("t")>  _
    Public Property Tabs() As List(Of KpiDashboardPageTab)
        Get
            ' Returns the live list. Adding or removing tabs through it changes the page without
            ' raising PropertyChanged.
            Return Me.tabsField
        End Get
        Set
            Me.tabsField = value
            Me.RaisePropertyChanged("Tabs")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi"),  _
 System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiDashboardPageTab", [Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiDashboardPageTab
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This class also has an XmlRoot, so a single tab can be serialized as its own document.
    ''' </summary>
    Private iDField As Guid
    
    ''' <summary>
    ''' PageID is stored separately. Nothing keeps it in step with the KpiDashboardPage whose Tabs
    ''' list holds this tab.
    ''' </summary>
    Private pageIDField As Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' KpiInstances uses XmlElement rather than XmlArray. Each instance is written as its own
    ''' KpiInstances element directly under the tab, with no wrapper, and the repeated element takes
    ''' the property name.
    ''' </summary>
    Private kpiInstancesField As List(Of KpiDashboardPageTabKpiInstance)
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As Guid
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property KpiInstances() As List(Of KpiDashboardPageTabKpiInstance)
        Get
            Return Me.kpiInstancesField
        End Get
        Set
            Me.kpiInstancesField = value
            Me.RaisePropertyChanged("KpiInstances")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi"),  _
 System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiDashboardPageTabKpiInstance", [Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiDashboardPageTabKpiInstance
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID and KpiInstanceID below are separate Guids, both written as attributes on each entry.
    ''' Nothing here relates one to the other.
    ''' </summary>
    Private iDField As Guid
    
    Private kpiInstanceIDField As Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' GoalType is an enum attribute with no default marker. It is written as its member name.
    ''' </summary>
    Private goalTypeField As KpiGoalType
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiInstanceID() As Guid
        Get
            Return Me.kpiInstanceIDField
        End Get
        Set
            Me.kpiInstanceIDField = value
            Me.RaisePropertyChanged("KpiInstanceID")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalType() As KpiGoalType
        Get
            Return Me.goalTypeField
        End Get
        Set
            Me.goalTypeField = value
            Me.RaisePropertyChanged("GoalType")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiTreeFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The folder type nests itself: Folders holds child folders, each with its own Nodes and
    ''' Folders, so the tree can be of any depth. A folder placed inside itself cannot be
    ''' serialized, because the serializer reports a circular reference.
    ''' </summary>
    Private nodesField() As KpiTreeNode
    
    ''' <summary>
    ''' Folders uses XmlElement, so children appear as repeated Folders elements after the Nodes
    ''' wrapper, following Order 0 then 1.
    ''' </summary>
    Private foldersField() As KpiTreeFolder
    
    Private nameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Property Nodes() As KpiTreeNode()
        Get
            ' Nodes serializes as a Nodes wrapper whose items are short n elements. The name n is
            ' fixed by the XmlArrayItem attribute.
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Folders() As KpiTreeFolder()
        Get
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class MemoFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' MemoFieldType carries only Name, with no length, Required or default members.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_mergetask"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_mergetask", IsNullable:=false)>  _
Partial Public Class MergeTaskFormDefinition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlRoot lets this class be a document root. Its only child is FormMetaData in the
    ''' commontypes namespace.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", [Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_mergetask"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_mergetask", IsNullable:=False)>  _
Partial Public Class MergeTaskSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' SpImplementation is written first (Order 0), then MergeTaskFormDefinition (Order 1). XML
    ''' with them reversed does not match that order.
    ''' </summary>
    Private spImplementationField As MergeTaskStoredProcedure
    
    Private mergeTaskFormDefinitionField As MergeTaskFormDefinition
    
    ''' <summary>
    ''' RecordType and UIFolder are unqualified attributes in no namespace, unlike SecurityUIFolder
    ''' below.
    ''' </summary>
    Private recordTypeField As String
    
    Private uIFolderField As String
    
    ''' <summary>
    ''' SecurityUIFolder is written with the commontypes prefix, as on FlashDashSpec and
    ''' SmartQuerySpec.
    ''' </summary>
    Private securityUIFolderField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SpImplementation() As MergeTaskStoredProcedure
        Get
            Return Me.spImplementationField
        End Get
        Set
            Me.spImplementationField = value
            Me.RaisePropertyChanged("SpImplementation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property MergeTaskFormDefinition() As MergeTaskFormDefinition
        Get
            Return Me.mergeTaskFormDefinitionField
        End Get
        Set
            Me.mergeTaskFormDefinitionField = value
            Me.RaisePropertyChanged("MergeTaskFormDefinition")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UIFolder() As String
        Get
            Return Me.uIFolderField
        End Get
        Set
            Me.uIFolderField = value
            Me.RaisePropertyChanged("UIFolder")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_mergetask")>  _
Partial Public Class MergeTaskStoredProcedure
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' CreateProcedureSql is the text of a child element. SQL containing &lt; or &amp; is escaped
    ''' by the serializer and restored on read.
    ''' </summary>
    Private createProcedureSqlField As String
    
    ''' <summary>
    ''' SpName is an attribute. Nothing compares it with the procedure name inside
    ''' CreateProcedureSql.
    ''' </summary>
    Private spNameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateProcedureSql() As String
        Get
            Return Me.createProcedureSqlField
        End Get
        Set
            Me.createProcedureSqlField = value
            Me.RaisePropertyChanged("CreateProcedureSql")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SpName() As String
        Get
            Return Me.spNameField
        End Get
        Set
            Me.spNameField = value
            Me.RaisePropertyChanged("SpName")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class MoneyFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' As in DecimalFieldType, the Decimal zero default is built through a type converter, so zero
    ''' is left out of the XML.
    ''' </summary>
    Private defaultValueField As Decimal = 0
    
    ''' <summary>
    ''' Required starts True, so only Required="false" is written.
    ''' </summary>
    Private requiredField As Boolean = True
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property DefaultValue() As Decimal
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class MonthDayFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Required defaults to False and appears in XML only when True.
    ''' </summary>
    Private requiredField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class MultiPageHistory
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' PageID is a child element here, not an attribute as on the KPI types, and it comes before
    ''' History.
    ''' </summary>
    Private pageIDField As System.Guid
    
    ''' <summary>
    ''' History is a wrapper of short h elements. Nothing entries are not written.
    ''' </summary>
    Private historyField() As UserPageHistoryItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("h", IsNullable:=False)>  _
    Public Property History() As UserPageHistoryItem()
        Get
            Return Me.historyField
        End Get
        Set
            Me.historyField = value
            Me.RaisePropertyChanged("History")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class NumberFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' Identity is an optional child element and the only element of this class, since the rest are
    ''' attributes. Nothing writes no Identity element, and an absent element reads back as Nothing.
    ''' </summary>
    Private identityField As IdentityType
    
    Private nameField As String
    
    ''' <summary>
    ''' Type starts as NumericEnumType.int, while its DefaultValueAttribute is given as the number
    ''' 2. The initializer is what an absent attribute reads back as.
    ''' </summary>
    Private typeField As NumericEnumType = NumericEnumType.int
    
    ''' <summary>
    ''' DefaultValueAttribute(GetType(Long), "0") yields a Long zero, so 0 is left out of the XML.
    ''' Negative values are accepted and written.
    ''' </summary>
    Private defaultValueField As Long = 0
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Identity() As IdentityType
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
            Me.RaisePropertyChanged("Identity")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(2),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Type() As NumericEnumType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As Long
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class OlapDataSourceLastUpdatedSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The ID Guid is the only member. This is the OlapDataSource choice of DataLastUpdatedSource.
    ''' </summary>
    Private iDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_globalchange")>  _
Partial Public Class ParametersFormMetaDataType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds FormMetaData for GlobalChangeSpec.ParametersFormMetaData, written in the commontypes
    ''' namespace under the explicit element name FormMetaData.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", [Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class RecordOperationMultiSelectOption
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Prompt is the only child. Nothing writes an empty RecordOperationMultiSelectOption element.
    ''' </summary>
    Private promptField As RecordOperationPrompt
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Prompt() As RecordOperationPrompt
        Get
            Return Me.promptField
        End Get
        Set
            Me.promptField = value
            Me.RaisePropertyChanged("Prompt")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class RecordOperationPrompt
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' PromptResourceKey starts as "" with DefaultValue(""), so an empty key is left out.
    ''' </summary>
    Private promptResourceKeyField As String = ""
    
    ''' <summary>
    ''' Value is marked XmlText, so it becomes the text content of the containing element rather
    ''' than a child element. For example, Value "Merge records?" with an empty key writes a Prompt
    ''' element whose text is Merge records? and which has no attributes.
    ''' </summary>
    Private valueField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property PromptResourceKey() As String
        Get
            Return Me.promptResourceKeyField
        End Get
        Set
            Me.promptResourceKeyField = value
            Me.RaisePropertyChanged("PromptResourceKey")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Partial Public Class RemoveActionGroupActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ActionID is the only member, a Guid attribute with no default marker.
    ''' </summary>
    Private actionIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ReportModelQueryViewField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Name is the only member, a string attribute omitted when Nothing.
    ''' </summary>
    Private nameField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
Partial Public Class ReportParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This class lives in the reporting-services schema namespace rather than a bb_dorvetec one.
    ''' Its elements are written in that namespace, in the numeric Order given.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' TypeSpecified follows the serializer's Specified naming convention. A Boolean named after a
    ''' member plus Specified is itself ignored as XML and tells the serializer whether the member
    ''' named Type is written.
    ''' </summary>
    Private typeSpecifiedField As Boolean
    
    ''' <summary>
    ''' Nullable is written only when NullableSpecified is True. For example, Nullable=True with
    ''' NullableSpecified=False writes no Nullable element, while reading a Nullable element
    ''' containing true sets both Nullable and NullableSpecified to True.
    ''' </summary>
    Private nullableField As Boolean
    
    Private nullableSpecifiedField As Boolean
    
    Private allowBlankField As Boolean
    
    Private allowBlankSpecifiedField As Boolean
    
    Private multiValueField As Boolean
    
    Private multiValueSpecifiedField As Boolean
    
    Private queryParameterField As Boolean
    
    Private queryParameterSpecifiedField As Boolean
    
    ''' <summary>
    ''' Prompt is a string with no Specified partner, so it is omitted only by being Nothing.
    ''' </summary>
    Private promptField As String
    
    Private promptUserField As Boolean
    
    Private promptUserSpecifiedField As Boolean
    
    ''' <summary>
    ''' Dependencies is written as a Dependencies wrapper of Dependency elements, one per string.
    ''' </summary>
    Private dependenciesField() As String
    
    Private validValuesQueryBasedField As Boolean
    
    Private validValuesQueryBasedSpecifiedField As Boolean
    
    ''' <summary>
    ''' ValidValues uses XmlElement, so entries are repeated ValidValues elements with no wrapper,
    ''' unlike DefaultValues, which has one.
    ''' </summary>
    Private validValuesField() As ValidValue
    
    Private defaultValuesQueryBasedField As Boolean
    
    Private defaultValuesQueryBasedSpecifiedField As Boolean
    
    ''' <summary>
    ''' DefaultValues is a wrapper of Value elements, one per string.
    ''' </summary>
    Private defaultValuesField() As String
    
    ''' <summary>
    ''' State is an enum governed by StateSpecified. Without that flag set, the State element is not
    ''' written, whatever value is stored here.
    ''' </summary>
    Private stateField As ParameterStateEnum
    
    Private stateSpecifiedField As Boolean
    
    Private errorMessageField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TypeSpecified() As Boolean
        Get
            Return Me.typeSpecifiedField
        End Get
        Set
            Me.typeSpecifiedField = value
            ' Setting a Specified flag notifies separately from its value property. Setting the
            ' value alone leaves the flag unchanged, so code that wants the value written must
            ' assign both.
            Me.RaisePropertyChanged("TypeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Nullable() As Boolean
        Get
            Return Me.nullableField
        End Get
        Set
            Me.nullableField = value
            Me.RaisePropertyChanged("Nullable")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NullableSpecified() As Boolean
        Get
            Return Me.nullableSpecifiedField
        End Get
        Set
            Me.nullableSpecifiedField = value
            Me.RaisePropertyChanged("NullableSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AllowBlank() As Boolean
        Get
            Return Me.allowBlankField
        End Get
        Set
            Me.allowBlankField = value
            Me.RaisePropertyChanged("AllowBlank")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AllowBlankSpecified() As Boolean
        Get
            Return Me.allowBlankSpecifiedField
        End Get
        Set
            Me.allowBlankSpecifiedField = value
            Me.RaisePropertyChanged("AllowBlankSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property MultiValue() As Boolean
        Get
            Return Me.multiValueField
        End Get
        Set
            Me.multiValueField = value
            Me.RaisePropertyChanged("MultiValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MultiValueSpecified() As Boolean
        Get
            Return Me.multiValueSpecifiedField
        End Get
        Set
            Me.multiValueSpecifiedField = value
            Me.RaisePropertyChanged("MultiValueSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property QueryParameter() As Boolean
        Get
            Return Me.queryParameterField
        End Get
        Set
            Me.queryParameterField = value
            Me.RaisePropertyChanged("QueryParameter")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QueryParameterSpecified() As Boolean
        Get
            Return Me.queryParameterSpecifiedField
        End Get
        Set
            Me.queryParameterSpecifiedField = value
            Me.RaisePropertyChanged("QueryParameterSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Prompt() As String
        Get
            Return Me.promptField
        End Get
        Set
            Me.promptField = value
            Me.RaisePropertyChanged("Prompt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property PromptUser() As Boolean
        Get
            Return Me.promptUserField
        End Get
        Set
            Me.promptUserField = value
            Me.RaisePropertyChanged("PromptUser")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PromptUserSpecified() As Boolean
        Get
            Return Me.promptUserSpecifiedField
        End Get
        Set
            Me.promptUserSpecifiedField = value
            Me.RaisePropertyChanged("PromptUserSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Dependency")>  _
    Public Property Dependencies() As String()
        Get
            Return Me.dependenciesField
        End Get
        Set
            Me.dependenciesField = value
            Me.RaisePropertyChanged("Dependencies")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ValidValuesQueryBased() As Boolean
        Get
            Return Me.validValuesQueryBasedField
        End Get
        Set
            Me.validValuesQueryBasedField = value
            Me.RaisePropertyChanged("ValidValuesQueryBased")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ValidValuesQueryBasedSpecified() As Boolean
        Get
            Return Me.validValuesQueryBasedSpecifiedField
        End Get
        Set
            Me.validValuesQueryBasedSpecifiedField = value
            Me.RaisePropertyChanged("ValidValuesQueryBasedSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property ValidValues() As ValidValue()
        Get
            Return Me.validValuesField
        End Get
        Set
            Me.validValuesField = value
            Me.RaisePropertyChanged("ValidValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property DefaultValuesQueryBased() As Boolean
        Get
            Return Me.defaultValuesQueryBasedField
        End Get
        Set
            Me.defaultValuesQueryBasedField = value
            Me.RaisePropertyChanged("DefaultValuesQueryBased")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultValuesQueryBasedSpecified() As Boolean
        Get
            Return Me.defaultValuesQueryBasedSpecifiedField
        End Get
        Set
            Me.defaultValuesQueryBasedSpecifiedField = value
            Me.RaisePropertyChanged("DefaultValuesQueryBasedSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Value")>  _
    Public Property DefaultValues() As String()
        Get
            Return Me.defaultValuesField
        End Get
        Set
            Me.defaultValuesField = value
            Me.RaisePropertyChanged("DefaultValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property State() As ParameterStateEnum
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StateSpecified() As Boolean
        Get
            Return Me.stateSpecifiedField
        End Get
        Set
            Me.stateSpecifiedField = value
            Me.RaisePropertyChanged("StateSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
            Me.RaisePropertyChanged("ErrorMessage")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class RowVersionFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' Name is the only member, as on MemoFieldType.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class SequenceFieldType
    Inherits FieldBaseType
    
    ''' <summary>
    ''' Name starts as "SEQUENCE" but has no DefaultValueAttribute, so the serializer writes it even
    ''' at that value, while XML with no Name attribute reads back as "SEQUENCE" from the
    ''' initializer.
    ''' </summary>
    Private nameField As String = "SEQUENCE"
    
    '''<remarks/>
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarShowAddDataForm)),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlRootAttribute("ShowAddDataForm", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>  _
Partial Public Class ShowAddDataFormActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlInclude(CalendarShowAddDataForm) lets the serializer write the calendar subclass where
    ''' this type is expected, marked with xsi:type, and read it back as the subclass. The XmlRoot
    ''' names the document element ShowAddDataForm.
    ''' </summary>
    Private actionContextField As ActionContext
    
    ''' <summary>
    ''' PostActionEvent is the second element (Order 1), after ActionContext.
    ''' </summary>
    Private postActionEventField As PostActionEvent
    
    ''' <summary>
    ''' FormDefaultValues is a wrapper of DefaultValue children. Each child is a
    ''' FormFieldDefaultValueType that pairs a FieldID with a value context.
    ''' </summary>
    Private formDefaultValuesField() As FormFieldDefaultValueType
    
    ''' <summary>
    ''' DataFormID is a Guid attribute with no default marker.
    ''' </summary>
    Private dataFormIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PostActionEvent() As PostActionEvent
        Get
            Return Me.postActionEventField
        End Get
        Set
            Me.postActionEventField = value
            Me.RaisePropertyChanged("PostActionEvent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>  _
    Public Property FormDefaultValues() As FormFieldDefaultValueType()
        Get
            Return Me.formDefaultValuesField
        End Get
        Set
            Me.formDefaultValuesField = value
            Me.RaisePropertyChanged("FormDefaultValues")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' CalendarShowAddDataForm uses this same helper for its own DefaultValues property.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarShowDataForm)),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlRootAttribute("ShowDataForm", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>  _
Partial Public Class ShowDataFormActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same member layout as ShowAddDataFormActionDescriptor but a separate class. An instance of
    ''' one cannot be passed where the other is expected.
    ''' </summary>
    Private actionContextField As ActionContext
    
    Private postActionEventField As PostActionEvent
    
    Private formDefaultValuesField() As FormFieldDefaultValueType
    
    ''' <summary>
    ''' DataFormID is a Guid attribute, as on the add-form descriptor.
    ''' </summary>
    Private dataFormIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PostActionEvent() As PostActionEvent
        Get
            Return Me.postActionEventField
        End Get
        Set
            Me.postActionEventField = value
            Me.RaisePropertyChanged("PostActionEvent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>  _
    Public Property FormDefaultValues() As FormFieldDefaultValueType()
        Get
            Return Me.formDefaultValuesField
        End Get
        Set
            Me.formDefaultValuesField = value
            Me.RaisePropertyChanged("FormDefaultValues")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlRootAttribute("ShowReport", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=false)>  _
Partial Public Class ShowReportActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ParameterValues is a wrapper of ParameterValue children, and Nothing entries are skipped.
    ''' </summary>
    Private parameterValuesField() As ParameterValueDescriptor
    
    ''' <summary>
    ''' ReportID is a Guid attribute with no default marker.
    ''' </summary>
    Private reportIDField As Guid
    
    ''' <summary>
    ''' Caption has no default and is omitted only when Nothing. CaptionResourceKey below starts as
    ''' "" and is omitted when empty.
    ''' </summary>
    Private captionField As String
    
    ''' <summary>
    ''' The display flags default to False, except DisplayToolbar, which defaults to True. Each is
    ''' written only when it differs from its default; for example, ShowInNewWindow=True with
    ''' DisplayToolbar=False writes exactly those two attributes.
    ''' </summary>
    Private showInNewWindowField As Boolean = False
    
    Private displayPromptAreaField As Boolean = False
    
    Private displayDocumentMapField As Boolean = False
    
    Private displayToolbarField As Boolean = True
    
    ''' <summary>
    ''' ExportType starts as ExportType.none, and its DefaultValueAttribute names the same member,
    ''' so that value is left out. Any other member is written by name.
    ''' </summary>
    Private exportTypeField As ExportType = ExportType.none
    
    Private captionResourceKeyField As String = ""
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", IsNullable:=False)>  _
    Public Property ParameterValues() As ParameterValueDescriptor()
        Get
            Return Me.parameterValuesField
        End Get
        Set
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ShowInNewWindow() As Boolean
        Get
            Return Me.showInNewWindowField
        End Get
        Set
            Me.showInNewWindowField = value
            Me.RaisePropertyChanged("ShowInNewWindow")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property DisplayPromptArea() As Boolean
        Get
            Return Me.displayPromptAreaField
        End Get
        Set
            Me.displayPromptAreaField = value
            Me.RaisePropertyChanged("DisplayPromptArea")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property DisplayDocumentMap() As Boolean
        Get
            Return Me.displayDocumentMapField
        End Get
        Set
            Me.displayDocumentMapField = value
            Me.RaisePropertyChanged("DisplayDocumentMap")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property DisplayToolbar() As Boolean
        Get
            Return Me.displayToolbarField
        End Get
        Set
            Me.displayToolbarField = value
            Me.RaisePropertyChanged("DisplayToolbar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(ExportType.none)>  _
    Public Property ExportType() As ExportType
        Get
            Return Me.exportTypeField
        End Get
        Set
            Me.exportTypeField = value
            Me.RaisePropertyChanged("ExportType")
        End Set
    End Property
    
    '''<remarks/>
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_smartquery", IsNullable:=False),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartquery")>  _
Partial Public Class SmartQueryFormDefinition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlRoot lets this class be a document root. FormMetaData is its only child, in the
    ''' commontypes namespace.
    ''' </summary>
    Private formMetaDataField As FormMetaData
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_smartquery", IsNullable:=False),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartquery")>  _
Partial Public Class SmartQuerySpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Child elements follow Order 0 to 5: ResourceFile, TVFImplementation,
    ''' SmartQueryFormDefinition, Output, OrderByFields, AlterExistingPages. The remaining members
    ''' are attributes.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' TVFImplementation is an optional child element. A Nothing value writes no element.
    ''' </summary>
    Private tVFImplementationField As SmartQueryTableValuedFunction
    
    Private smartQueryFormDefinitionField As SmartQueryFormDefinition
    
    Private outputField As SmartQueryOutput
    
    ''' <summary>
    ''' OrderByFields is a child element string, not an attribute, written between Output and
    ''' AlterExistingPages. Its text is kept verbatim, and the field list is not parsed.
    ''' </summary>
    Private orderByFieldsField As String
    
    ''' <summary>
    ''' AlterExistingPages is written in the pagedefinition namespace, as on FlashDashSpec.
    ''' </summary>
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' PrimaryKeyField is a plain attribute with no default, omitted when Nothing.
    ''' </summary>
    Private primaryKeyFieldField As String
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' NameUIOverride, and MartKey below, start as "" with DefaultValue(""), so empty values are
    ''' left out and absent attributes read back as "".
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    ''' <summary>
    ''' ContainsEncryptedFields is a stored flag, not computed from Output, and it is written only
    ''' when True.
    ''' </summary>
    Private containsEncryptedFieldsField As Boolean = False
    
    Private martKeyField As String = ""
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property TVFImplementation() As SmartQueryTableValuedFunction
        Get
            Return Me.tVFImplementationField
        End Get
        Set
            Me.tVFImplementationField = value
            Me.RaisePropertyChanged("TVFImplementation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SmartQueryFormDefinition() As SmartQueryFormDefinition
        Get
            Return Me.smartQueryFormDefinitionField
        End Get
        Set
            Me.smartQueryFormDefinitionField = value
            Me.RaisePropertyChanged("SmartQueryFormDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Output() As SmartQueryOutput
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property OrderByFields() As String
        Get
            Return Me.orderByFieldsField
        End Get
        Set
            Me.orderByFieldsField = value
            Me.RaisePropertyChanged("OrderByFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=5)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PrimaryKeyField() As String
        Get
            Return Me.primaryKeyFieldField
        End Get
        Set
            Me.primaryKeyFieldField = value
            Me.RaisePropertyChanged("PrimaryKeyField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ContainsEncryptedFields() As Boolean
        Get
            Return Me.containsEncryptedFieldsField
        End Get
        Set
            Me.containsEncryptedFieldsField = value
            Me.RaisePropertyChanged("ContainsEncryptedFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MartKey() As String
        Get
            Return Me.martKeyField
        End Get
        Set
            Me.martKeyField = value
            Me.RaisePropertyChanged("MartKey")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlRootAttribute("StartBusinessProcess", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>  _
Partial Public Class StartBusinessProcessAction
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This class repeats the ActionContext, PostActionEvent and FormDefaultValues members of the
    ''' show-form descriptors but does not inherit from them. The XmlRoot names its document element
    ''' StartBusinessProcess.
    ''' </summary>
    Private actionContextField As ActionContext
    
    Private postActionEventField As PostActionEvent
    
    Private formDefaultValuesField() As FormFieldDefaultValueType
    
    ''' <summary>
    ''' BusinessProcessID and the three Guids after it are attributes with no default marker.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    Private statusPageIDField As System.Guid
    
    Private statusTabIDField As System.Guid
    
    ''' <summary>
    ''' PreprocessEditFormID is the last Guid attribute. As with the others, no value is checked
    ''' here.
    ''' </summary>
    Private preprocessEditFormIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PostActionEvent() As PostActionEvent
        Get
            Return Me.postActionEventField
        End Get
        Set
            Me.postActionEventField = value
            Me.RaisePropertyChanged("PostActionEvent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>  _
    Public Property FormDefaultValues() As FormFieldDefaultValueType()
        Get
            Return Me.formDefaultValuesField
        End Get
        Set
            Me.formDefaultValuesField = value
            Me.RaisePropertyChanged("FormDefaultValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StatusPageID() As System.Guid
        Get
            Return Me.statusPageIDField
        End Get
        Set
            Me.statusPageIDField = value
            Me.RaisePropertyChanged("StatusPageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StatusTabID() As System.Guid
        Get
            Return Me.statusTabIDField
        End Get
        Set
            Me.statusTabIDField = value
            Me.RaisePropertyChanged("StatusTabID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PreprocessEditFormID() As System.Guid
        Get
            Return Me.preprocessEditFormIDField
        End Get
        Set
            Me.preprocessEditFormIDField = value
            Me.RaisePropertyChanged("PreprocessEditFormID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_table", IsNullable:=False)>  _
Partial Public Class TableSpecExtension
    Inherits CatalogBase
    
    ''' <summary>
    ''' Fields maps each FieldBaseType subclass to its own item element name, for example
    ''' NumberField to NumberFieldType, and the element name decides which type is created on read.
    ''' An instance of a FieldBaseType subclass not in the list cannot be serialized.
    ''' </summary>
    Private fieldsField() As FieldBaseType
    
    ''' <summary>
    ''' Indexes is a wrapper of Index children.
    ''' </summary>
    Private indexesField() As IndexType
    
    ''' <summary>
    ''' The XmlArrayItem for Triggers gives no name, so each item element takes the type name
    ''' Trigger.
    ''' </summary>
    Private triggersField() As Trigger
    
    ''' <summary>
    ''' CheckConstraints is a wrapper of CheckConstraint children, each a CheckConstraintType.
    ''' </summary>
    Private checkConstraintsField() As CheckConstraintType
    
    ''' <summary>
    ''' Tablename has a lowercase n, and since XML names are case-sensitive, the attribute must be
    ''' spelled exactly that way.
    ''' </summary>
    Private tablenameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TextField", GetType(TextFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EmailAddressField", GetType(EmailAddressFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DecimalField", GetType(DecimalFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("HierarchyField", GetType(HierarchyFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("YearField", GetType(TableSpecYearField), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BinaryField", GetType(TableSpecBinaryField), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("WebAddressField", GetType(WebAddressFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("TimeField", GetType(TimeFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SequenceField", GetType(SequenceFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("RowVersionField", GetType(RowVersionFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("NumberField", GetType(NumberFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MonthDayField", GetType(MonthDayFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MoneyField", GetType(MoneyFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("MemoField", GetType(MemoFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ImageField", GetType(ImageFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("HourMinuteField", GetType(HourMinuteFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("XMLField", GetType(XMLFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BooleanField", GetType(BooleanFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FuzzyDateField", GetType(FuzzyDateFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ForeignKeyField", GetType(ForeignKeyFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EnumField", GetType(EnumFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("EncryptedField", GetType(EncryptedFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("GuidField", GetType(GuidFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DateWithTimeOffsetField", GetType(DateWithTimeOffsetFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DateField", GetType(DateFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ComputedColumnField", GetType(ComputedColumnFieldType), IsNullable:=False),  _
     System.Xml.Serialization.XmlArrayItemAttribute("CodeTableField", GetType(CodeTableFieldType), IsNullable:=False)>  _
    Public Property Fields() As FieldBaseType()
        Get
            ' Entries keep their array order on write and read, so field kinds of different types
            ' appear in the XML in the order they were stored.
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Index", IsNullable:=False)>  _
    Public Property Indexes() As IndexType()
        Get
            Return Me.indexesField
        End Get
        Set
            Me.indexesField = value
            Me.RaisePropertyChanged("Indexes")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>  _
    Public Property Triggers() As Trigger()
        Get
            Return Me.triggersField
        End Get
        Set
            Me.triggersField = value
            Me.RaisePropertyChanged("Triggers")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("CheckConstraint", IsNullable:=False)>  _
    Public Property CheckConstraints() As CheckConstraintType()
        Get
            Return Me.checkConstraintsField
        End Get
        Set
            Me.checkConstraintsField = value
            Me.RaisePropertyChanged("CheckConstraints")
        End Set
    End Property
    
    '''<remarks/>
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class TableSpecYearField
    Inherits FieldBaseType
    
    ''' <summary>
    ''' Serialized as the element YearField in TableSpecExtension.Fields, although the class name
    ''' differs.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Required defaults to False and is written only when True.
    ''' </summary>
    Private requiredField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class TextFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Length is an Integer with no default marker, so it is written even when unset, as 0.
    ''' </summary>
    Private lengthField As Integer
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' DefaultValue is free text, written verbatim when not Nothing.
    ''' </summary>
    Private defaultValueField As String
    
    ''' <summary>
    ''' DefaultIsFunction defaults to False and is carried alongside DefaultValue. Nothing in this
    ''' class links the two.
    ''' </summary>
    Private defaultIsFunctionField As Boolean = False
    
    ''' <summary>
    ''' IsUnique is written only as IsUnique="true".
    ''' </summary>
    Private isUniqueField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Length() As Integer
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
            Me.RaisePropertyChanged("Length")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultValue() As String
        Get
            Return Me.defaultValueField
        End Get
        Set
            Me.defaultValueField = value
            Me.RaisePropertyChanged("DefaultValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property DefaultIsFunction() As Boolean
        Get
            Return Me.defaultIsFunctionField
        End Get
        Set
            Me.defaultIsFunctionField = value
            Me.RaisePropertyChanged("DefaultIsFunction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class TimeFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' Precision defaults to 0 here, against 3 on DateWithTimeOffsetFieldType. Precision=0 is left
    ''' out, and an absent attribute reads back as 0.
    ''' </summary>
    Private precisionField As Integer = 0
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Precision() As Integer
        Get
            Return Me.precisionField
        End Get
        Set
            Me.precisionField = value
            Me.RaisePropertyChanged("Precision")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserSearchListTaskHistoryItem
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All four members are child elements, written in the order ID, Name, SearchListID, TaskID.
    ''' The Guids have no default marker.
    ''' </summary>
    Private iDField As System.Guid
    
    Private nameField As String
    
    Private searchListIDField As System.Guid
    
    Private taskIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property TaskID() As System.Guid
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
Partial Public Class ValidValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Label and Value are child elements, Label first, in the reporting-services namespace. A
    ''' Nothing string omits its element.
    ''' </summary>
    Private labelField As String
    
    Private valueField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class WebAddressFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    Private requiredField As Boolean = False
    
    ''' <summary>
    ''' IsUnique, like Required above, defaults to False and is written only when True.
    ''' </summary>
    Private isUniqueField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebDocument
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' All five members are attributes, so their declaration order has no effect. ID is a Guid with
    ''' no default marker.
    ''' </summary>
    Private nameField As String
    
    Private fileNameField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' MimeType is kept as text and is not checked against any list of types.
    ''' </summary>
    Private mimeTypeField As String
    
    Private iDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
            Me.RaisePropertyChanged("FileName")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
            Me.RaisePropertyChanged("MimeType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebSiteSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Key is an Integer with no default marker, so it is written even when unset, as 0.
    ''' </summary>
    Private keyField As Integer
    
    Private valueField As String
    
    ''' <summary>
    ''' SpecialHandling starts as WebPartPropertySpecialType.None, while its DefaultValueAttribute
    ''' is given as 0. The initializer is what an absent attribute reads back as.
    ''' </summary>
    Private specialHandlingField As WebPartPropertySpecialType = WebPartPropertySpecialType.None
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Key() As Integer
        Get
            Return Me.keyField
        End Get
        Set
            Me.keyField = value
            Me.RaisePropertyChanged("Key")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property SpecialHandling() As WebPartPropertySpecialType
        Get
            Return Me.specialHandlingField
        End Get
        Set
            Me.specialHandlingField = value
            Me.RaisePropertyChanged("SpecialHandling")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebTaskGroup
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlArrayItem for WebTaskRights gives no name, so each item is written as a WebTaskRight
    ''' element inside a WebTaskRights wrapper.
    ''' </summary>
    Private webTaskRightsField() As WebTaskRight
    
    Private nameField As String
    
    Private iDField As Guid
    
    ''' <summary>
    ''' IsSiteTaskGroup defaults to False and is written only when True.
    ''' </summary>
    Private isSiteTaskGroupField As Boolean = False
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>  _
    Public Property WebTaskRights() As WebTaskRight()
        Get
            Return Me.webTaskRightsField
        End Get
        Set
            Me.webTaskRightsField = value
            Me.RaisePropertyChanged("WebTaskRights")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property IsSiteTaskGroup() As Boolean
        Get
            Return Me.isSiteTaskGroupField
        End Get
        Set
            Me.isSiteTaskGroupField = value
            Me.RaisePropertyChanged("IsSiteTaskGroup")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebTaskRight
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ID is the only member, a Guid attribute with no default marker.
    ''' </summary>
    Private iDField As Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Guid
        Get
            Return Me.iDField
        End Get
        Set
            Me.iDField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Partial Public Class XMLFieldType
    Inherits FieldBaseType
    
    Private nameField As String
    
    ''' <summary>
    ''' Required defaults to False, as on the other table field types without a stated True default.
    ''' </summary>
    Private requiredField As Boolean = False
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Required() As Boolean
        Get
            Return Me.requiredField
        End Get
        Set
            Me.requiredField = value
            Me.RaisePropertyChanged("Required")
        End Set
    End Property
End Class
