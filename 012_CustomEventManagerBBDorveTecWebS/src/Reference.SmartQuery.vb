' Maps service replies about smart queries and smart fields to and from XML, and reports changes
' to their properties. XmlSerializer reads and writes each public property, as a child element or
' as an XML attribute, in the namespace named by each class's XmlType attribute. Some classes nest
' others: a metadata reply holds a SmartQuery, the list replies hold arrays of row or description
' objects, and the smart field replies hold form metadata and code table permissions. Each
' property setter stores its value and then raises that object's own PropertyChanged event. No
' state is shared between instances or classes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Maps a smart query definition to XML. The two definition objects become ordered child elements,
''' and the identifiers and names become attributes of the SmartQuery element. Because the class is
''' Serializable and DebuggerStepThrough, runtime serialization can copy its fields and the debugger
''' steps over its members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQuery
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nested output definition, written as the first child element (Order 0). If it is Nothing, no
    ''' element is written, and a reply without that element leaves it Nothing.
    ''' </summary>
    Private outputDefinitionField As SmartQueryOutput
    
    Private formDefinitionField As SmartQueryFormDefinition
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Starts as "" to match the DefaultValue("") on Name. XmlSerializer therefore writes no Name
    ''' attribute for a fresh object, and a missing attribute on read leaves the value "". Changing
    ''' either the initializer or the default alone breaks that match.
    ''' </summary>
    Private nameField As String = ""
    
    Private recordTypeField As String = ""
    
    ''' <summary>
    ''' A Guid is a value type and carries no DefaultValue, so this attribute is written for every
    ''' instance, whether or not it was set.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    ''' <summary>
    ''' Like Name, this field and the next start at "" to match their DefaultValue(""), so empty
    ''' values add no attribute to the XML.
    ''' </summary>
    Private tvfNameField As String = ""
    
    Private tvfParameterListField As String = ""
    
    ''' <summary>
    ''' Has no initializer and no DefaultValue, so it stays Nothing until set. XmlSerializer writes
    ''' no attribute for Nothing, so a round trip gives Nothing here, where the other string
    ''' attributes give "".
    ''' </summary>
    Private primaryKeyFieldField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OutputDefinition() As SmartQueryOutput
        Get
            Return Me.outputDefinitionField
        End Get
        Set
            ' The field is stored before the event is raised, so a handler that reads the property
            ' gets the new value. Reversing these two lines would give handlers the old one.
            Me.outputDefinitionField = value
            ' The event is raised on every assignment, including one that repeats the current
            ' value. The literal must match the property name exactly, because listeners compare
            ' by name, so renaming the property means updating this string.
            Me.RaisePropertyChanged("OutputDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormDefinition() As SmartQueryFormDefinition
        Get
            Return Me.formDefinitionField
        End Get
        Set
            ' Order 1 places this element after OutputDefinition. Once one element-mapped property
            ' of a class has an Order, XmlSerializer requires all of them to have one, and the
            ' numbers fix the element sequence on the wire.
            Me.formDefinitionField = value
            Me.RaisePropertyChanged("FormDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' ID is an attribute, so Order does not apply to it. Attributes can appear in any
            ' order in XML.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            Me.recordTypeIDField = value
            Me.RaisePropertyChanged("RecordTypeID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TvfName() As String
        Get
            Return Me.tvfNameField
        End Get
        Set
            Me.tvfNameField = value
            Me.RaisePropertyChanged("TvfName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property TvfParameterList() As String
        Get
            Return Me.tvfParameterListField
        End Get
        Set
            Me.tvfParameterListField = value
            Me.RaisePropertyChanged("TvfParameterList")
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
    
    ''' <summary>
    ''' VB backs this event with a hidden field, PropertyChangedEvent, which holds the combined
    ''' handler delegate. The Implements clause makes it the INotifyPropertyChanged event that data
    ''' binding subscribes to.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can raise the event for their own properties. Every setter
    ''' above calls it with its own property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copies the delegate into a local before testing it. If another thread removes the last
        ' handler between the test and the call, the local still holds a delegate, so the call
        ' cannot hit Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and the method does nothing.
        If (Not (propertyChanged) Is Nothing) Then
            ' Passes Me as sender, so a handler attached to several objects can tell which one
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The whole SmartQueryInstance travels as one nested element, named after the property. It is
    ''' Nothing when the reply has no such element.
    ''' </summary>
    Private smartQueryInstanceField As SmartQueryInstance
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SmartQueryInstance() As SmartQueryInstance
        Get
            Return Me.smartQueryInstanceField
        End Get
        Set
            Me.smartQueryInstanceField = value
            ' Assigning a new instance raises the event for this property. Changes made inside the
            ' nested object raise only that object's own event.
            Me.RaisePropertyChanged("SmartQueryInstance")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceGetIDByNameReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reply carries just an identifier, written as an attribute on the reply element. Being a
    ''' Guid, it is always present in the output.
    ''' </summary>
    Private smartQueryInstanceIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            Me.RaisePropertyChanged("SmartQueryInstanceID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryInstanceDeleteReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reply has no data members, so it serializes to an empty element of its type. Its event
    ''' and raise method follow the same pattern as the other classes.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps one SmartQuery as a child element named SmartQuery. Inside it, that object's own
    ''' attributes and ordered elements are written as described above.
    ''' </summary>
    Private smartQueryField As SmartQuery
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SmartQuery() As SmartQuery
        Get
            Return Me.smartQueryField
        End Get
        Set
            Me.smartQueryField = value
            Me.RaisePropertyChanged("SmartQuery")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryGetListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike SmartQuery, this row maps ID, Name and RecordType to ordered child elements rather
    ''' than attributes. XML that matches one class therefore does not match the other.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Nothing by default, with no DefaultValue, so a row whose name was never set writes no Name
    ''' element.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' "" matches DefaultValue(""), so an empty description is left out of the XML and read back as
    ''' "".
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until set and is omitted from the output in that
    ''' state.
    ''' </summary>
    Private recordTypeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryGetListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a Rows wrapper element with one child named "r" for each row. With IsNullable
    ''' false, Nothing entries in the array are skipped on write. A Nothing array writes no wrapper,
    ''' and reading a reply without one leaves this Nothing, so callers must check before looping.
    ''' </summary>
    Private rowsField() As SmartQueryGetListOutputRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As SmartQueryGetListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            ' Only replacing the whole array raises the event. Changing an element in place
            ' bypasses this setter.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartFieldSupportsWebUIReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Boolean has no Nothing state and no DefaultValue here, so the attribute is always written,
    ''' as "true" or "false".
    ''' </summary>
    Private webUIEnabledField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebUIEnabled() As Boolean
        Get
            Return Me.webUIEnabledField
        End Get
        Set
            Me.webUIEnabledField = value
            Me.RaisePropertyChanged("WebUIEnabled")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartFieldParametersLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' First of nine child elements, numbered Order 0 to 8. Inserting a member means renumbering
    ''' the later ones so the sequence stays unique.
    ''' </summary>
    Private formMetadataField As FormMetaData
    
    Private dataformItemField As DataFormItem
    
    Private displayNameField As String
    
    ''' <summary>
    ''' An enum is written as the text name of its member, not as a number. Renaming an enum member
    ''' changes the XML.
    ''' </summary>
    Private datatypeCodeField As SmartFieldSpecDataType
    
    ''' <summary>
    ''' Guid elements are always written, as is the Boolean at the end of this class.
    ''' Reference-typed members are omitted when Nothing.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    ''' <summary>
    ''' XmlArray without an XmlArrayItem name, so the wrapper is named CodeTablePermissions and each
    ''' item element takes the XML type name of CodeTablePerm.
    ''' </summary>
    Private codeTablePermissionsField() As CodeTablePerm
    
    Private valueRecordTypeIDField As System.Guid
    
    Private currencyIDField As System.Guid
    
    ''' <summary>
    ''' The last element (Order 8), written as "true" or "false".
    ''' </summary>
    Private hasCurrencyFieldIDField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormMetadata() As FormMetaData
        Get
            Return Me.formMetadataField
        End Get
        Set
            Me.formMetadataField = value
            Me.RaisePropertyChanged("FormMetadata")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataformItem() As DataFormItem
        Get
            Return Me.dataformItemField
        End Get
        Set
            Me.dataformItemField = value
            Me.RaisePropertyChanged("DataformItem")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DatatypeCode() As SmartFieldSpecDataType
        Get
            Return Me.datatypeCodeField
        End Get
        Set
            Me.datatypeCodeField = value
            Me.RaisePropertyChanged("DatatypeCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5)>  _
    Public Property CodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.codeTablePermissionsField
        End Get
        Set
            ' Replacing the array raises the event. Editing its entries does not.
            Me.codeTablePermissionsField = value
            Me.RaisePropertyChanged("CodeTablePermissions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ValueRecordTypeID() As System.Guid
        Get
            Return Me.valueRecordTypeIDField
        End Get
        Set
            Me.valueRecordTypeIDField = value
            Me.RaisePropertyChanged("ValueRecordTypeID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property CurrencyID() As System.Guid
        Get
            Return Me.currencyIDField
        End Get
        Set
            Me.currencyIDField = value
            Me.RaisePropertyChanged("CurrencyID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property HasCurrencyFieldID() As Boolean
        Get
            Return Me.hasCurrencyFieldIDField
        End Get
        Set
            Me.hasCurrencyFieldIDField = value
            Me.RaisePropertyChanged("HasCurrencyFieldID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartFieldDescription
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every property of this class is an XML attribute, so no Order values are needed. Strings
    ''' left Nothing produce no attribute.
    ''' </summary>
    Private idField As System.Guid
    
    Private recordTypeField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' An enum used as an attribute is written as the member's name, in the same way as the
    ''' DatatypeCode element elsewhere in this file.
    ''' </summary>
    Private dataTypeField As SmartFieldSpecDataType
    
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until set, and no SmartFieldFolder attribute is
    ''' written in that state.
    ''' </summary>
    Private smartFieldFolderField As String
    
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
    Public Property DataType() As SmartFieldSpecDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartFieldFolder() As String
        Get
            Return Me.smartFieldFolderField
        End Get
        Set
            Me.smartFieldFolderField = value
            Me.RaisePropertyChanged("SmartFieldFolder")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartFieldListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The wrapper element takes the property name SmartFields, and XmlArrayItem gives each entry
    ''' that same name. The XML therefore nests SmartFields elements inside a SmartFields element.
    ''' </summary>
    Private smartFieldsField() As SmartFieldDescription
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SmartFields")>  _
    Public Property SmartFields() As SmartFieldDescription()
        Get
            Return Me.smartFieldsField
        End Get
        Set
            ' Replacing the array raises the event. Changing entries in place does not.
            Me.smartFieldsField = value
            Me.RaisePropertyChanged("SmartFields")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartFieldInformationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds a subset of the parameter-load reply's members, without DataformItem or CurrencyID, in
    ''' a different order: DisplayName is Order 0 here but Order 2 there. Element sequences cannot
    ''' be copied from one class to the other.
    ''' </summary>
    Private displayNameField As String
    
    Private catalogIDField As System.Guid
    
    Private formMetadataField As FormMetaData
    
    ''' <summary>
    ''' Written as the enum member's name. As element Order 3, it follows FormMetadata.
    ''' </summary>
    Private datatypeCodeField As SmartFieldSpecDataType
    
    ''' <summary>
    ''' Named item elements come from the CodeTablePerm type, as in the parameter-load reply. Here
    ''' the array is element Order 4.
    ''' </summary>
    Private codeTablePermissionsField() As CodeTablePerm
    
    Private valueRecordTypeIDField As System.Guid
    
    Private hasCurrencyFieldIDField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FormMetadata() As FormMetaData
        Get
            Return Me.formMetadataField
        End Get
        Set
            Me.formMetadataField = value
            Me.RaisePropertyChanged("FormMetadata")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DatatypeCode() As SmartFieldSpecDataType
        Get
            Return Me.datatypeCodeField
        End Get
        Set
            Me.datatypeCodeField = value
            Me.RaisePropertyChanged("DatatypeCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property CodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.codeTablePermissionsField
        End Get
        Set
            Me.codeTablePermissionsField = value
            Me.RaisePropertyChanged("CodeTablePermissions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property ValueRecordTypeID() As System.Guid
        Get
            Return Me.valueRecordTypeIDField
        End Get
        Set
            Me.valueRecordTypeIDField = value
            Me.RaisePropertyChanged("ValueRecordTypeID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property HasCurrencyFieldID() As Boolean
        Get
            Return Me.hasCurrencyFieldIDField
        End Get
        Set
            ' Same pattern as the other setters: store the value, then notify, so handlers see the
            ' new value.
            Me.hasCurrencyFieldIDField = value
            Me.RaisePropertyChanged("HasCurrencyFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Backed by the hidden PropertyChangedEvent field, as in the other classes. Each instance
    ''' keeps its own list of subscribers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The local copy keeps the test and the call on the same delegate, even if handlers are
        ' removed concurrently.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
