' Defines the object model that XmlSerializer maps to and from XML for query view extensions, the
' output field metadata and lookups they carry, and the configurable options of a search list.
' Each class is a property bag. Every setter stores the value and then raises a change
' notification with the property's own name, so bound editors see each assignment. Nesting follows
' the XML: a QueryViewSpecExtension holds AddField and RemoveField entries, and an AddField pairs
' a select clause or table field with a QueryViewOutputField. That output field may in turn carry
' a lookup, hierarchy, currency field and hidden condition. Within each type, the Order values on
' element members fix the sequence in which child elements are written.
Option Strict On
Option Explicit On



''' <summary>
''' Names the fields a search list filters on and the fields it outputs. Both lists are written in
''' the bb_dorvetec_searchlist namespace, unlike the query view types that follow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_searchlist"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SearchListConfigurableOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing and an empty array serialize differently. With XmlArrayAttribute, a Nothing array
    ''' omits the FilterFields wrapper entirely, while a zero-length array writes an empty wrapper.
    ''' On read, an empty wrapper gives a zero-length array and a missing one leaves Nothing.
    ''' </summary>
    Private filterFieldsField() As String
    
    ''' <summary>
    ''' Order 1 places the OutputFields wrapper after FilterFields when written. Each string becomes
    ''' an OutputFieldID element inside it.
    ''' </summary>
    Private outputFieldsField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FilterFieldID", IsNullable:=false)>  _
    Public Property FilterFields() As String()
        Get
            ' The getter returns the stored array itself. Changing its elements in place alters
            ' this object without any notification; only assigning a new array raises
            ' PropertyChanged.
            Return Me.filterFieldsField
        End Get
        Set
            ' No comparison with the old value is made, so assigning the same array again still
            ' raises a notification.
            Me.filterFieldsField = value
            ' The string must match the property name exactly. Listeners that filter on
            ' PropertyName would otherwise miss the change, and a rename of the property needs the
            ' same edit here.
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("OutputFieldID", IsNullable:=false)>  _
    Public Property OutputFields() As String()
        Get
            Return Me.outputFieldsField
        End Get
        Set
            Me.outputFieldsField = value
            Me.RaisePropertyChanged("OutputFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Declaring the event in Visual Basic also creates the hidden backing field
    ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so a derived class can notify for properties it adds, using the same event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The delegate is copied to a local first. If another thread removes the last handler
        ' between the test and the call, the call still uses the non-Nothing copy rather than
        ' failing with a null reference.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the field is Nothing and the method returns without doing anything.
        If (Not (propertyChanged) Is Nothing) Then
            ' A new PropertyChangedEventArgs is built on every call. The multicast delegate runs
            ' its handlers in subscription order, on the thread that called the setter.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class QueryViewSpecExtension
    Inherits CatalogBase
    
    ''' <summary>
    ''' Fields to add to the extended view. Each entry is written as an AddField element inside an
    ''' AddFields wrapper, and Order 0 puts this wrapper before RemoveFields.
    ''' </summary>
    Private addFieldsField() As QueryViewSpecExtensionAddField
    
    ''' <summary>
    ''' Fields to take out of the extended view, each entry naming a field or alias. Because
    ''' IsNullable is false, a Nothing item in this array produces no RemoveField element.
    ''' </summary>
    Private removeFieldsField() As QueryViewSpecExtensionRemoveField
    
    ''' <summary>
    ''' ExtendsViewName is an XML attribute on the extension element, so it carries no Order.
    ''' XmlSerializer requires Order on every element member once any element member has one, but
    ''' attributes are exempt. A Nothing value leaves the attribute out.
    ''' </summary>
    Private extendsViewNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AddField", IsNullable:=false)>  _
    Public Property AddFields() As QueryViewSpecExtensionAddField()
        Get
            Return Me.addFieldsField
        End Get
        Set
            Me.addFieldsField = value
            Me.RaisePropertyChanged("AddFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("RemoveField", IsNullable:=false)>  _
    Public Property RemoveFields() As QueryViewSpecExtensionRemoveField()
        Get
            Return Me.removeFieldsField
        End Get
        Set
            Me.removeFieldsField = value
            Me.RaisePropertyChanged("RemoveFields")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExtendsViewName() As String
        Get
            Return Me.extendsViewNameField
        End Get
        Set
            Me.extendsViewNameField = value
            Me.RaisePropertyChanged("ExtendsViewName")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSpecExtensionAddField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds exactly one of two choices. XmlSerializer picks the element name from the runtime
    ''' type: a QueryViewSpecExtensionSelectClause is written as SelectClause and a
    ''' QueryViewSpecExtensionTableField as TableField. Both share Order 0 because they fill the
    ''' same slot.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' The output field metadata follows the source element. Order 1 puts it after whichever choice
    ''' Item holds.
    ''' </summary>
    Private outputFieldField As QueryViewOutputField
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SelectClause", GetType(QueryViewSpecExtensionSelectClause), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("TableField", GetType(QueryViewSpecExtensionTableField), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' The property is typed Object, so any value compiles under Option Strict. A value of
            ' a type other than the two listed makes XmlSerializer throw InvalidOperationException
            ' when writing.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property OutputField() As QueryViewOutputField
        Get
            ' Nothing omits the OutputField element, leaving the AddField with only its source
            ' element.
            Return Me.outputFieldField
        End Get
        Set
            Me.outputFieldField = value
            Me.RaisePropertyChanged("OutputField")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This is the same local-copy guard used in every class here. Raising straight from the
        ' field without it could race with handlers being removed.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSpecExtensionSelectClause
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' AliasAs is written as an attribute on the SelectClause element, while the clause itself is
    ''' the element's text content.
    ''' </summary>
    Private aliasAsField As String
    
    ''' <summary>
    ''' Stored as an array because XmlTextAttribute on String() gathers each text node of the
    ''' element. On write, the entries are emitted one after another with no separator, so
    ''' concatenating them in order gives the full text.
    ''' </summary>
    Private textField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AliasAs() As String
        Get
            Return Me.aliasAsField
        End Get
        Set
            Me.aliasAsField = value
            Me.RaisePropertyChanged("AliasAs")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Text() As String()
        Get
            ' When Text is Nothing, no text is written, and the element holds at most its AliasAs
            ' attribute.
            Return Me.textField
        End Get
        Set
            Me.textField = value
            Me.RaisePropertyChanged("Text")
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSpecExtensionTableField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Three plain attributes with no defaults. Each is written only when not Nothing, and an empty
    ''' string is written as an empty attribute rather than omitted.
    ''' </summary>
    Private tableNameOrAliasField As String
    
    Private fieldNameField As String
    
    ''' <summary>
    ''' AliasAs here is independent of the AliasAs on the select clause type; the two classes do not
    ''' share a base.
    ''' </summary>
    Private aliasAsField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TableNameOrAlias() As String
        Get
            Return Me.tableNameOrAliasField
        End Get
        Set
            Me.tableNameOrAliasField = value
            Me.RaisePropertyChanged("TableNameOrAlias")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
            Me.RaisePropertyChanged("FieldName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AliasAs() As String
        Get
            Return Me.aliasAsField
        End Get
        Set
            Me.aliasAsField = value
            Me.RaisePropertyChanged("AliasAs")
        End Set
    End Property
    
    ''' <summary>
    ''' The event follows the same shape as in the other classes, including the hidden
    ''' PropertyChangedEvent field.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewOutputField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Element members of this class take Orders 0 to 4, from LookupInfo to Hierarchy. A new
    ''' element member needs its own Order, since XmlSerializer rejects a class where only some
    ''' element members carry one.
    ''' </summary>
    Private lookupInfoField As QueryViewLookupInfo
    
    ''' <summary>
    ''' InstalledProductList is written in the bb_dorvetec_commontypes namespace. The other
    ''' children of this type use bb_dorvetec_queryview.
    ''' </summary>
    Private installedProductListField As InstalledProductsType
    
    ''' <summary>
    ''' Each element child is written only when not Nothing. It has no default value, so nothing
    ''' else suppresses it.
    ''' </summary>
    Private outputFieldHiddenConditionField As HiddenCondition
    
    Private currencyFieldField As CurrencyField
    
    Private hierarchyField As QueryViewHierarchy
    
    ''' <summary>
    ''' Name and Caption have neither an initializer nor a DefaultValueAttribute, so they stay
    ''' Nothing until set and are left out of the XML while Nothing.
    ''' </summary>
    Private nameField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' Each initializer from here on matches the DefaultValueAttribute on its property.
    ''' XmlSerializer omits an attribute equal to that default, and on read it leaves the field
    ''' untouched when the attribute is absent, so the initializer is what a missing attribute reads
    ''' back as. Keep the two in step. For example, an initializer of True with DefaultValue(false)
    ''' would write nothing for False, and that would then read back as True.
    ''' </summary>
    Private isHiddenField As Boolean = false
    
    Private categoryField As String
    
    ''' <summary>
    ''' String is bracketed because it is a Visual Basic keyword. With this default, a DataType of
    ''' String is never written out.
    ''' </summary>
    Private dataTypeField As FormFieldDataType = FormFieldDataType.[String]
    
    Private isDefaultOutputField As Boolean = false
    
    ''' <summary>
    ''' Format starts as an empty string rather than Nothing. Both values are omitted on write, so a
    ''' missing attribute reads back as the initializer's value.
    ''' </summary>
    Private formatField As String = ""
    
    Private isGroupByFieldField As Boolean = false
    
    Private isEncryptedFieldField As Boolean = false
    
    ''' <summary>
    ''' The two resource key fields follow the same pattern as Format: an empty-string initializer
    ''' that matches their DefaultValueAttribute.
    ''' </summary>
    Private captionResourceKeyField As String = ""
    
    Private categoryResourceKeyField As String = ""
    
    ''' <summary>
    ''' Like the other Boolean flags here, a False value is never written and an absent attribute
    ''' reads as False.
    ''' </summary>
    Private allowMonthDayOnFuzzyDateField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LookupInfo() As QueryViewLookupInfo
        Get
            ' Order 0 puts LookupInfo first among the element children, ahead of
            ' InstalledProductList.
            Return Me.lookupInfoField
        End Get
        Set
            Me.lookupInfoField = value
            Me.RaisePropertyChanged("LookupInfo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes", Order:=1)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OutputFieldHiddenCondition() As HiddenCondition
        Get
            Return Me.outputFieldHiddenConditionField
        End Get
        Set
            Me.outputFieldHiddenConditionField = value
            Me.RaisePropertyChanged("OutputFieldHiddenCondition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CurrencyField() As CurrencyField
        Get
            Return Me.currencyFieldField
        End Get
        Set
            Me.currencyFieldField = value
            Me.RaisePropertyChanged("CurrencyField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Hierarchy() As QueryViewHierarchy
        Get
            ' Written last among the element children, after CurrencyField, because of Order 4.
            Return Me.hierarchyField
        End Get
        Set
            Me.hierarchyField = value
            Me.RaisePropertyChanged("Hierarchy")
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
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(FormFieldDataType.[String])>  _
    Public Property DataType() As FormFieldDataType
        Get
            ' The getter returns the enum value as stored. When an object is read from XML, a
            ' value outside the enum's names fails deserialization instead of reaching this field.
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsDefaultOutput() As Boolean
        Get
            Return Me.isDefaultOutputField
        End Get
        Set
            Me.isDefaultOutputField = value
            Me.RaisePropertyChanged("IsDefaultOutput")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsGroupByField() As Boolean
        Get
            Return Me.isGroupByFieldField
        End Get
        Set
            Me.isGroupByFieldField = value
            Me.RaisePropertyChanged("IsGroupByField")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsEncryptedField() As Boolean
        Get
            Return Me.isEncryptedFieldField
        End Get
        Set
            Me.isEncryptedFieldField = value
            Me.RaisePropertyChanged("IsEncryptedField")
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The local-copy guard again; keep it if this method is edited, for the same reason as in
        ' the other classes.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewLookupInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds at most one lookup source, and the runtime type picks the element name among
    ''' TranslationList, SimpleDataList, CodeTable and SearchList. For example, assigning a
    ''' FormFieldCodeTableDescriptor writes a CodeTable element, and reading a SearchList element
    ''' yields a QueryViewSearchList.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("TranslationList", GetType(TranslationList), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SimpleDataList", GetType(FormFieldSimpleDataListDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CodeTable", GetType(FormFieldCodeTableDescriptor), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("SearchList", GetType(QueryViewSearchList), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' The value is stored as given with no type check. A type outside the four listed
            ' passes here and fails only when XmlSerializer writes it.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSearchList
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The FormFieldOverrides wrapper stays in bb_dorvetec_queryview, while each item inside it is
    ''' written in bb_dorvetec_commontypes. Because IsNullable is false, a Nothing entry produces
    ''' no element rather than an xsi:nil one.
    ''' </summary>
    Private formFieldOverridesField() As FormFieldOverride
    
    ''' <summary>
    ''' Guid is a value type, so ID is never Nothing and is always written as an attribute, even if
    ''' it was never assigned. An attribute text that is not a valid Guid makes deserialization
    ''' fail.
    ''' </summary>
    Private idField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(Namespace:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public Property FormFieldOverrides() As FormFieldOverride()
        Get
            Return Me.formFieldOverridesField
        End Get
        Set
            Me.formFieldOverridesField = value
            ' Replacing the array notifies, but editing an override inside it does not; such an
            ' edit notifies, if at all, only through that override object.
            Me.RaisePropertyChanged("FormFieldOverrides")
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TranslationList
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' With no element name given on XmlArrayItemAttribute, each option is written under its type
    ''' name, TranslationListOption, inside the Options wrapper.
    ''' </summary>
    Private optionsField() As TranslationListOption
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property Options() As TranslationListOption()
        Get
            Return Me.optionsField
        End Get
        Set
            Me.optionsField = value
            Me.RaisePropertyChanged("Options")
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TranslationListOption
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' No namespace is set here, so the element takes this type's namespace,
    ''' bb_dorvetec_commontypes.
    ''' </summary>
    Private installedProductListField As InstalledProductsType
    
    ''' <summary>
    ''' Value is an attribute of the option element and is left out while Nothing.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            ' The setter notifies for this option only; the containing TranslationList raises
            ' nothing when an option inside it changes.
            Me.RaisePropertyChanged("InstalledProductList")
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewHierarchy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Three independent attributes on the Hierarchy element. Nothing in this class checks one
    ''' against another, and each is omitted while Nothing.
    ''' </summary>
    Private tableNameField As String
    
    Private identifyingColumnNameField As String
    
    Private matchingColumnNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TableName() As String
        Get
            Return Me.tableNameField
        End Get
        Set
            Me.tableNameField = value
            Me.RaisePropertyChanged("TableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IdentifyingColumnName() As String
        Get
            Return Me.identifyingColumnNameField
        End Get
        Set
            Me.identifyingColumnNameField = value
            Me.RaisePropertyChanged("IdentifyingColumnName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MatchingColumnName() As String
        Get
            ' Like the other two, this is plain text with no default, so an empty string is
            ' written as an empty attribute.
            Return Me.matchingColumnNameField
        End Get
        Set
            Me.matchingColumnNameField = value
            Me.RaisePropertyChanged("MatchingColumnName")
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_queryview"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryViewSpecExtensionRemoveField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only data on a RemoveField element. Its single attribute means an entry with
    ''' FieldNameOrAlias left Nothing writes an element with no attributes at all.
    ''' </summary>
    Private fieldNameOrAliasField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldNameOrAlias() As String
        Get
            Return Me.fieldNameOrAliasField
        End Get
        Set
            Me.fieldNameOrAliasField = value
            Me.RaisePropertyChanged("FieldNameOrAlias")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The same notification pattern as the other classes, so a listener can subscribe to every
    ''' type here in the same way.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
