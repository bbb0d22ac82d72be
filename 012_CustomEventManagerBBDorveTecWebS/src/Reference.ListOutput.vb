' Defines the XML data contracts exchanged with a web service API: key/value parameters, the
' replies of business process launches, ad hoc queries, smart queries, search lists and record
' operations, and the tabular ListOutput several of these replies carry. Each class keeps every
' value in a private field behind a property whose setter writes the field and then raises
' PropertyChanged with the property's name. XmlSerializer derives the wire format from the
' attributes: Order fixes element sequence, XmlAttribute turns scalars into attributes, and
' DefaultValue lets a value equal to its default be left out. Each GetDeferredResultReply class
' nests the matching operation's reply whole as OriginalReply, and query replies hold rows of
' string values described by ListOutputMetaField entries.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DashboardParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both halves of the pair are plain strings with no validation here. Either may be Nothing, in
    ''' which case XmlSerializer writes no element for it and reading leaves it Nothing.
    ''' </summary>
    Private parameterKeyField As String
    
    Private valueField As String
    
    ''' <summary>
    ''' Once any element member of a type uses Order, XmlSerializer rejects the type unless every
    ''' element member has a distinct Order. Keep this numbering complete when adding members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ParameterKey() As String
        Get
            ' The type carries DebuggerStepThrough, so a debugger stepping through calling code
            ' passes over these accessors instead of entering them.
            Return Me.parameterKeyField
        End Get
        Set
            ' The field is written before the event is raised, so a handler that reads
            ' ParameterKey sees the new value. No equality check is made, so assigning the same
            ' string again still raises the event, and handlers must tolerate repeats.
            Me.parameterKeyField = value
            Me.RaisePropertyChanged("ParameterKey")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' The handler list lives in the event's backing field. Because the class is marked
    ''' Serializable, binary serialization of an instance includes that field, so any attached
    ''' subscribers are serialized with it. XmlSerializer ignores events.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in this class routes through here. RaiseEvent does nothing when no handler is
    ''' attached, so no null check is needed. Names are passed as string literals, so renaming a
    ''' property without changing its literal leaves bindings listening for the old name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BusinessProcessLaunchGetDeferredResultReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is the wrapper's only member. The entire launch reply is nested as one element, so
    ''' callers unwrap OriginalReply to reach the name, status, output and counts. A Nothing value
    ''' writes no element.
    ''' </summary>
    Private originalReplyField As BusinessProcessLaunchReply
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OriginalReply() As BusinessProcessLaunchReply
        Get
            Return Me.originalReplyField
        End Get
        Set
            Me.originalReplyField = value
            Me.RaisePropertyChanged("OriginalReply")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class BusinessProcessLaunchReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private businessProcessNameField As String
    
    ''' <summary>
    ''' Serialized as an element. Guid is a value type, so when the element is absent on read the
    ''' field stays Guid.Empty rather than Nothing.
    ''' </summary>
    Private businessProcessStatusIDField As System.Guid
    
    ''' <summary>
    ''' Nested as a single element of type DataFormItem and written only when not Nothing.
    ''' </summary>
    Private outputDataField As DataFormItem
    
    ''' <summary>
    ''' The initializers of 0 on both counts match DefaultValue(0) on their properties. A new reply
    ''' with no exceptions or successes therefore writes neither attribute, and reading XML without
    ''' them still yields 0.
    ''' </summary>
    Private numberOfExceptionsField As Integer = 0
    
    Private numberSuccessfullyProcessedField As Integer = 0
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessProcessName() As String
        Get
            Return Me.businessProcessNameField
        End Get
        Set
            Me.businessProcessNameField = value
            Me.RaisePropertyChanged("BusinessProcessName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property BusinessProcessStatusID() As System.Guid
        Get
            Return Me.businessProcessStatusIDField
        End Get
        Set
            Me.businessProcessStatusIDField = value
            Me.RaisePropertyChanged("BusinessProcessStatusID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OutputData() As DataFormItem
        Get
            Return Me.outputDataField
        End Get
        Set
            Me.outputDataField = value
            Me.RaisePropertyChanged("OutputData")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue makes XmlSerializer skip this attribute whenever the count equals 0. The
    ''' default and the field initializer must change together. For example, with DefaultValue(1)
    ''' and an initializer of 0, a count of 1 would be omitted on write and read back as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property NumberOfExceptions() As Integer
        Get
            Return Me.numberOfExceptionsField
        End Get
        Set
            Me.numberOfExceptionsField = value
            Me.RaisePropertyChanged("NumberOfExceptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property NumberSuccessfullyProcessed() As Integer
        Get
            Return Me.numberSuccessfullyProcessedField
        End Get
        Set
            Me.numberSuccessfullyProcessedField = value
            Me.RaisePropertyChanged("NumberSuccessfullyProcessed")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryProcessGetDeferredResultReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This follows the same wrapper pattern as the launch reply above, with the ad hoc query reply
    ''' nested whole as OriginalReply.
    ''' </summary>
    Private originalReplyField As AdHocQueryProcessReply
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OriginalReply() As AdHocQueryProcessReply
        Get
            Return Me.originalReplyField
        End Get
        Set
            Me.originalReplyField = value
            Me.RaisePropertyChanged("OriginalReply")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryProcessReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The SQL text travels as an ordinary string element. The only transformation applied is
    ''' XmlSerializer's usual character escaping on write and unescaping on read.
    ''' </summary>
    Private sqlField As String
    
    Private outputField As ListOutput
    
    ''' <summary>
    ''' Unlike the counts in the launch reply, this Boolean is an element with no DefaultValue, so
    ''' it is always written, as false when never set.
    ''' </summary>
    Private hasEncryptedFieldsField As Boolean
    
    Private recordTypeIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Sql() As String
        Get
            Return Me.sqlField
        End Get
        Set
            Me.sqlField = value
            Me.RaisePropertyChanged("Sql")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Output() As ListOutput
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property HasEncryptedFields() As Boolean
        Get
            Return Me.hasEncryptedFieldsField
        End Get
        Set
            Me.hasEncryptedFieldsField = value
            Me.RaisePropertyChanged("HasEncryptedFields")
        End Set
    End Property
    
    ''' <summary>
    ''' This is an attribute with no DefaultValue, so it is always written, including Guid.Empty for
    ''' a reply whose ID was never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            Me.recordTypeIDField = value
            Me.RaisePropertyChanged("RecordTypeID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ListOutput
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Column descriptions are serialized inside one array element whose items are named f. A
    ''' Nothing array writes no element and reads back as Nothing. An empty array writes an empty
    ''' element instead.
    ''' </summary>
    Private fieldsField() As ListOutputMetaField
    
    ''' <summary>
    ''' Nothing in this class ties the number of rows to RowCount or the length of each row's Values
    ''' to Fields. Those agree only as far as whoever fills the object keeps them so.
    ''' </summary>
    Private rowsField() As ListOutputRow
    
    ''' <summary>
    ''' The initializer of "" matches DefaultValue("") on Name, so an unnamed list writes no Name
    ''' attribute. If the attribute is absent on read, Name stays "" rather than Nothing.
    ''' </summary>
    Private nameField As String = ""
    
    ''' <summary>
    ''' HadMoreResults starts false to match its DefaultValue(false), so the attribute appears only
    ''' when it is true.
    ''' </summary>
    Private hadMoreResultsField As Boolean = false
    
    ''' <summary>
    ''' RowCount has no DefaultValue and no initializer, so it is always written, as 0 when never
    ''' set. It is a separate number stored as given and is never computed from Rows.
    ''' </summary>
    Private rowCountField As Integer
    
    <System.Xml.Serialization.XmlArrayItemAttribute("f"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Fields() As ListOutputMetaField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=false stops XmlSerializer from writing an xsi:nil item for a Nothing entry, so
    ''' such entries are dropped. For example, three rows with a Nothing in the middle would be
    ''' written as two r items and read back as an array of length 2.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Rows() As ListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty string equals the default and is omitted. Any other value, including a name of only
    ''' spaces, is written as the Name attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HadMoreResults() As Boolean
        Get
            Return Me.hadMoreResultsField
        End Get
        Set
            Me.hadMoreResultsField = value
            Me.RaisePropertyChanged("HadMoreResults")
        End Set
    End Property
    
    ''' <summary>
    ''' Emitted as an attribute even when zero, because no DefaultValue is declared here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RowCount() As Integer
        Get
            Return Me.rowCountField
        End Get
        Set
            Me.rowCountField = value
            Me.RaisePropertyChanged("RowCount")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ListOutputMetaField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Name, FieldID and UniqueName have no initializer or DefaultValue. They start as Nothing and
    ''' are omitted while Nothing, but an empty string is still written as an empty attribute.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' String is bracketed because it is a language keyword. This initial value matches
    ''' DefaultValue on DataType, so a String column writes no DataType attribute while any other
    ''' data type is written.
    ''' </summary>
    Private dataTypeField As FormFieldDataType = FormFieldDataType.[String]
    
    Private isPrimaryKeyField As Boolean = false
    
    ''' <summary>
    ''' Each flag initialized to false pairs with DefaultValue(false) on its property, so only flags
    ''' set to true appear as attributes. The same applies to isPrimaryKeyField and isHiddenField.
    ''' </summary>
    Private allowMonthDayOnFuzzyDateField As Boolean = false
    
    Private isHiddenField As Boolean = false
    
    ''' <summary>
    ''' Format and CurrencyFieldID both start as "" to match their DefaultValue(""), so they appear
    ''' in the XML only when set to a non-empty string.
    ''' </summary>
    Private formatField As String = ""
    
    Private fieldIDField As String
    
    Private currencyFieldIDField As String = ""
    
    Private uniqueNameField As String
    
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
    
    ''' <summary>
    ''' The default here must name the same enum member as the field initializer. Otherwise a column
    ''' left at its initial type would be written and read back inconsistently.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(FormFieldDataType.[String])>  _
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
    Public Property IsPrimaryKey() As Boolean
        Get
            Return Me.isPrimaryKeyField
        End Get
        Set
            Me.isPrimaryKeyField = value
            Me.RaisePropertyChanged("IsPrimaryKey")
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
    Public Property CurrencyFieldID() As String
        Get
            Return Me.currencyFieldIDField
        End Get
        Set
            Me.currencyFieldIDField = value
            Me.RaisePropertyChanged("CurrencyFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UniqueName() As String
        Get
            Return Me.uniqueNameField
        End Get
        Set
            Me.uniqueNameField = value
            Me.RaisePropertyChanged("UniqueName")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One row's cells, all held as strings whatever the DataType of the matching column. Each item
    ''' is named v. No conversion to the column's type happens in this class.
    ''' </summary>
    Private valuesField() As String
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
    Public Property Values() As String()
        Get
            Return Me.valuesField
        End Get
        Set
            Me.valuesField = value
            Me.RaisePropertyChanged("Values")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryLoadGetDeferredResultReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This follows the same wrapper pattern, with the smart query reply nested whole as
    ''' OriginalReply.
    ''' </summary>
    Private originalReplyField As SmartQueryLoadReply
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OriginalReply() As SmartQueryLoadReply
        Get
            Return Me.originalReplyField
        End Get
        Set
            Me.originalReplyField = value
            Me.RaisePropertyChanged("OriginalReply")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SmartQueryLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private outputField As ListOutput
    
    ''' <summary>
    ''' Items are named f, the same item name ListOutput uses for its Fields. The two arrays sit in
    ''' different containing elements, so their items do not collide in the XML.
    ''' </summary>
    Private fieldNamesField() As String
    
    ''' <summary>
    ''' TvfName and TvfParameterList are plain string attributes with no default. They are omitted
    ''' only while Nothing, and their contents are stored without any parsing here.
    ''' </summary>
    Private tvfNameField As String
    
    Private tvfParameterListField As String
    
    ''' <summary>
    ''' This Guid is an attribute with no DefaultValue, so it is always written, matching
    ''' RecordTypeID on the ad hoc query reply.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Output() As ListOutput
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FieldNames() As String()
        Get
            Return Me.fieldNamesField
        End Get
        Set
            Me.fieldNamesField = value
            Me.RaisePropertyChanged("FieldNames")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TvfName() As String
        Get
            Return Me.tvfNameField
        End Get
        Set
            Me.tvfNameField = value
            Me.RaisePropertyChanged("TvfName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TvfParameterList() As String
        Get
            Return Me.tvfParameterListField
        End Get
        Set
            Me.tvfParameterListField = value
            Me.RaisePropertyChanged("TvfParameterList")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            Me.recordTypeIDField = value
            Me.RaisePropertyChanged("RecordTypeID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SearchListLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reply carries a ListOutput, a DataFormItem filter and a Guid, written as elements in
    ''' Order 0 to 2 in that sequence.
    ''' </summary>
    Private outputField As ListOutput
    
    Private filterField As DataFormItem
    
    Private taskHistoryIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Output() As ListOutput
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Filter() As DataFormItem
        Get
            Return Me.filterField
        End Get
        Set
            Me.filterField = value
            Me.RaisePropertyChanged("Filter")
        End Set
    End Property
    
    ''' <summary>
    ''' TaskHistoryID is serialized as an element, unlike the RecordTypeID attributes on the query
    ''' replies. Code reading the raw XML must look for a child element here, not an attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property TaskHistoryID() As System.Guid
        Get
            Return Me.taskHistoryIDField
        End Get
        Set
            Me.taskHistoryIDField = value
            Me.RaisePropertyChanged("TaskHistoryID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class RecordOperationPerformGetDeferredResultReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This follows the same wrapper pattern, with the record operation reply nested whole as
    ''' OriginalReply.
    ''' </summary>
    Private originalReplyField As RecordOperationPerformReply
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OriginalReply() As RecordOperationPerformReply
        Get
            Return Me.originalReplyField
        End Get
        Set
            Me.originalReplyField = value
            Me.RaisePropertyChanged("OriginalReply")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class RecordOperationPerformReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' RecordOperationPerformReply declares no data members, so it serializes as an empty element.
    ''' Nothing in this class calls RaisePropertyChanged, so this event is raised only if a derived
    ''' class calls the protected method.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
