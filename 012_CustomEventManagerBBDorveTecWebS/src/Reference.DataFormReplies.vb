' Defines the reply payloads a data-form and data-list web service returns, as plain property bags
' that XmlSerializer writes and reads. Every setter stores its value in a backing field and then
' raises PropertyChanged with the property's name, so bound clients see each change. Element
' members serialize in the position given by their Order. Attribute members go on the owning
' element, and any member whose value equals its DefaultValue is left out of the XML.
' DataFormLoadReply is the largest reply: it nests DataFormLoadMetaData and an array of
' DataFormExtensionLoadReply, and each of those wraps a further DataFormLoadReply. No class checks
' its input, so a setter stores whatever it receives, including Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Describes a data list: six child elements in Order 0 to 5, then six attributes on the element
''' itself. The XmlType namespace is the namespace this type is written and read in.
''' DebuggerStepThrough makes the debugger step over these accessors, so breakpoints must be set
''' inside them explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataListGetMetaDataReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as Nothing, and XmlSerializer writes no Name element for a Nothing string, so an
    ''' unset name is absent rather than empty.
    ''' </summary>
    Private nameField As String
    
    Private dataListIDField As System.Guid
    
    Private outputDefinitionField As DataListOutputType
    
    Private parameterDefinitionField As FormMetaData
    
    Private contextField As ContextInformation
    
    Private dataListSpecField As DataListSpec
    
    ''' <summary>
    ''' The initializer matches the property's DefaultValue(SP). A new instance therefore writes no
    ''' ImplementationType attribute, and a reply without that attribute reads back as SP. If one of
    ''' the two changes, the other must change with it, or a value equal to the DefaultValue would
    ''' be dropped on write and come back as the initializer value.
    ''' </summary>
    Private implementationTypeField As CatalogImplementationType = CatalogImplementationType.SP
    
    ''' <summary>
    ''' The three flags start False to match their DefaultValue(False), so each one appears as an
    ''' attribute only when it is True.
    ''' </summary>
    Private hasAppUserField As Boolean = false
    
    Private hasRSSFeedField As Boolean = false
    
    Private hasMaxRecordsField As Boolean = false
    
    ''' <summary>
    ''' Its property has no DefaultValue, so the TSLong attribute is written even when the value is
    ''' 0.
    ''' </summary>
    Private tSLongField As Long
    
    ''' <summary>
    ''' Starts at the Date default and has no DefaultValue, so DateChanged is written as an
    ''' attribute on every serialization, even when it was never set.
    ''' </summary>
    Private dateChangedField As Date
    
    ''' <summary>
    ''' Order fixes where each element sits. Once any member of a class uses Order, XmlSerializer
    ''' requires every element and array member of that class to carry one. A new element member
    ''' here therefore needs Order 6 or higher, or serialization fails at run time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' The field is assigned before the event is raised, so handlers that read Name see the
            ' new value. There is no equality check, so assigning the same string again still
            ' raises PropertyChanged.
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' A Guid element has no DefaultValue here, so an all-zero Guid is still written rather than
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            ' During deserialization XmlSerializer fills each member through its setter. It does
            ' this on a freshly built instance that has no handlers yet, so those notifications go
            ' nowhere.
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OutputDefinition() As DataListOutputType
        Get
            Return Me.outputDefinitionField
        End Get
        Set
            Me.outputDefinitionField = value
            Me.RaisePropertyChanged("OutputDefinition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ParameterDefinition() As FormMetaData
        Get
            Return Me.parameterDefinitionField
        End Get
        Set
            Me.parameterDefinitionField = value
            Me.RaisePropertyChanged("ParameterDefinition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Context() As ContextInformation
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            Me.RaisePropertyChanged("Context")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property DataListSpec() As DataListSpec
        Get
            Return Me.dataListSpecField
        End Get
        Set
            Me.dataListSpecField = value
            Me.RaisePropertyChanged("DataListSpec")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute because an enum is a simple type; its name is the same as the enum
    ''' member's name.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(CatalogImplementationType.SP),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImplementationType() As CatalogImplementationType
        Get
            Return Me.implementationTypeField
        End Get
        Set
            Me.implementationTypeField = value
            Me.RaisePropertyChanged("ImplementationType")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasAppUser() As Boolean
        Get
            Return Me.hasAppUserField
        End Get
        Set
            Me.hasAppUserField = value
            Me.RaisePropertyChanged("HasAppUser")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasRSSFeed() As Boolean
        Get
            Return Me.hasRSSFeedField
        End Get
        Set
            Me.hasRSSFeedField = value
            Me.RaisePropertyChanged("HasRSSFeed")
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute order in the code does not matter. Only element members depend on Order.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property HasMaxRecords() As Boolean
        Get
            Return Me.hasMaxRecordsField
        End Get
        Set
            Me.hasMaxRecordsField = value
            Me.RaisePropertyChanged("HasMaxRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DateChanged() As Date
        Get
            Return Me.dateChangedField
        End Get
        Set
            Me.dateChangedField = value
            Me.RaisePropertyChanged("DateChanged")
        End Set
    End Property
    
    ''' <summary>
    ''' When no handler is attached, RaiseEvent in Visual Basic does nothing, so setters can be
    ''' called on an instance that no one is observing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in this class calls this method. The string must match the property name
    ''' exactly, because binding clients find the changed property by that text, so renaming a
    ''' property means updating its literal too. It is Protected, so a derived class can raise
    ''' notifications for its own members.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one Boolean attribute with no DefaultValue, so the reply carries WebUIEnabled="false"
''' explicitly rather than omitting it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormSupportsWebUIReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private webUIEnabledField As Boolean
    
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Returns the identifier of a saved form as a string element. If ID is left as Nothing, the reply
''' element has no children.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormSaveReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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

''' <summary>
''' Pairs a nested DataFormLoadReply with how it is shown. DataFormLoadReply holds an array of
''' these, so load replies can nest inside each other, and the serializer walks each level in turn.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormExtensionLoadReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private loadReplyField As DataFormLoadReply
    
    ''' <summary>
    ''' Both initializers match their DefaultValue. A reply with RenderStyle Tab and TabCaption ""
    ''' writes no attributes and carries only its LoadReply child. Setting TabCaption to "Notes"
    ''' adds TabCaption="Notes".
    ''' </summary>
    Private renderStyleField As DataFormExtensionRenderStyle = DataFormExtensionRenderStyle.Tab
    
    Private tabCaptionField As String = ""
    
    ''' <summary>
    ''' A Nothing LoadReply writes no element, and a missing element reads back as Nothing, so
    ''' callers must check before walking into it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LoadReply() As DataFormLoadReply
        Get
            Return Me.loadReplyField
        End Get
        Set
            Me.loadReplyField = value
            Me.RaisePropertyChanged("LoadReply")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(DataFormExtensionRenderStyle.Tab),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RenderStyle() As DataFormExtensionRenderStyle
        Get
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabCaption() As String
        Get
            Return Me.tabCaptionField
        End Get
        Set
            Me.tabCaptionField = value
            Me.RaisePropertyChanged("TabCaption")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries a loaded form: its item, TSLong, FormID and metadata as elements in Order 0 to 3, then
''' three wrapped arrays in Order 4 to 6, and LastUpdated as an attribute. The arrays start as
''' Nothing until something assigns them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormLoadReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private dataFormItemField As DataFormItem
    
    ''' <summary>
    ''' The DefaultValue on TSLong uses the Type-and-string form so that "0" converts to a Long
    ''' equal to this initializer. With TSLong 0 no element is written, and a reply without the
    ''' element reads back as 0. With TSLong 42 the element TSLong with value 42 is written.
    ''' </summary>
    Private tSLongField As Long = 0
    
    Private formIDField As System.Guid
    
    Private metaDataField As DataFormLoadMetaData
    
    ''' <summary>
    ''' Arrays have no initializer, so all three stay Nothing until they are assigned or read from
    ''' the XML.
    ''' </summary>
    Private dataFormAddInsField() As ComponentIdentifier
    
    Private dataFormExtensionLoadRepliesField() As DataFormExtensionLoadReply
    
    Private sanitizedHtmlFieldsField() As String
    
    Private lastUpdatedField As Date
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FormID() As System.Guid
        Get
            Return Me.formIDField
        End Get
        Set
            Me.formIDField = value
            Me.RaisePropertyChanged("FormID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property MetaData() As DataFormLoadMetaData
        Get
            Return Me.metaDataField
        End Get
        Set
            Me.metaDataField = value
            Me.RaisePropertyChanged("MetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray writes a wrapper element named after the property, with one child per entry. A
    ''' Nothing array writes no wrapper and reads back as Nothing, while an empty array writes an
    ''' empty wrapper, so readers should handle both Nothing and zero length.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property DataFormAddIns() As ComponentIdentifier()
        Get
            ' The getter returns the stored array itself. Replacing an entry in place changes the
            ' reply without raising PropertyChanged; only assigning a new array notifies.
            Return Me.dataFormAddInsField
        End Get
        Set
            Me.dataFormAddInsField = value
            Me.RaisePropertyChanged("DataFormAddIns")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry wraps a further DataFormLoadReply, so serializing this array recurses through
    ''' every nested reply.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5)>  _
    Public Property DataFormExtensionLoadReplies() As DataFormExtensionLoadReply()
        Get
            Return Me.dataFormExtensionLoadRepliesField
        End Get
        Set
            Me.dataFormExtensionLoadRepliesField = value
            Me.RaisePropertyChanged("DataFormExtensionLoadReplies")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
    Public Property SanitizedHtmlFields() As String()
        Get
            Return Me.sanitizedHtmlFieldsField
        End Get
        Set
            Me.sanitizedHtmlFieldsField = value
            Me.RaisePropertyChanged("SanitizedHtmlFields")
        End Set
    End Property
    
    ''' <summary>
    ''' LastUpdated has no DefaultValue, so it is written as an attribute even when it holds the
    ''' Date default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LastUpdated() As Date
        Get
            Return Me.lastUpdatedField
        End Get
        Set
            Me.lastUpdatedField = value
            Me.RaisePropertyChanged("LastUpdated")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes how a loaded form behaves: ten element members in Order 0 to 9. Several string members
''' default to "", so they are left out when empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormLoadMetaData
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formDefinitionField As FormMetaData
    
    ''' <summary>
    ''' The three enum fields have no DefaultValue on their properties, so FormMode,
    ''' DuplicateRecordCheck and LastUpdatedSource are written on every serialization.
    ''' </summary>
    Private formModeField As DataFormMode
    
    ''' <summary>
    ''' String fields start as "" to match their DefaultValue(""), so an unset help key, header or
    ''' record type is omitted rather than written as an empty element.
    ''' </summary>
    Private helpKeyField As String = ""
    
    Private codeTablePermsField() As CodeTablePerm
    
    Private duplicateRecordCheckField As DuplicateRecordCheckType
    
    Private formHeaderField As String = ""
    
    Private recordTypeField As String = ""
    
    Private contextRecordTypeField As String = ""
    
    Private lastUpdatedSourceField As DataLastUpdatedSource
    
    Private customizedFieldsField() As CustomFieldCharacteristics
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormDefinition() As FormMetaData
        Get
            Return Me.formDefinitionField
        End Get
        Set
            Me.formDefinitionField = value
            Me.RaisePropertyChanged("FormDefinition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormMode() As DataFormMode
        Get
            Return Me.formModeField
        End Get
        Set
            Me.formModeField = value
            Me.RaisePropertyChanged("FormMode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArrayItem renames each child to "perm" instead of the type's name. Two permissions
    ''' serialize as a CodeTablePerms wrapper holding two perm elements, and incoming entries under
    ''' any other child name are not read into the array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("perm")>  _
    Public Property CodeTablePerms() As CodeTablePerm()
        Get
            Return Me.codeTablePermsField
        End Get
        Set
            Me.codeTablePermsField = value
            Me.RaisePropertyChanged("CodeTablePerms")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property DuplicateRecordCheck() As DuplicateRecordCheckType
        Get
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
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
    
    ''' <summary>
    ''' With RecordType "" the element is omitted. Any other text, even a single space, is written
    ''' because it differs from the DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property LastUpdatedSource() As DataLastUpdatedSource
        Get
            Return Me.lastUpdatedSourceField
        End Get
        Set
            Me.lastUpdatedSourceField = value
            Me.RaisePropertyChanged("LastUpdatedSource")
        End Set
    End Property
    
    ''' <summary>
    ''' The last element, at Order 9. Each entry adjusts one field by the FieldID it names.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=9)>  _
    Public Property CustomizedFields() As CustomFieldCharacteristics()
        Get
            Return Me.customizedFieldsField
        End Get
        Set
            Me.customizedFieldsField = value
            Me.RaisePropertyChanged("CustomizedFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Marks one form field as required or hidden: FieldID as an element, with two Boolean attributes
''' that appear only when True. With IsRequired True and IsHidden False, only IsRequired="true" is
''' written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CustomFieldCharacteristics
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as Nothing and has no DefaultValue, so an entry without an identifier carries no
    ''' FieldID element.
    ''' </summary>
    Private fieldIDField As String
    
    Private isRequiredField As Boolean = false
    
    Private isHiddenField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsRequired() As Boolean
        Get
            Return Me.isRequiredField
        End Get
        Set
            Me.isRequiredField = value
            Me.RaisePropertyChanged("IsRequired")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(False),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsHidden() As Boolean
        Get
            Return Me.isHiddenField
        End Get
        Set
            Me.isHiddenField = value
            Me.RaisePropertyChanged("IsHidden")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes a form instance through twelve element members in Order 0 to 11. Unlike the other
''' classes, its Booleans are elements, not attributes. Some of them default to True and others to
''' False, which decides when each one is omitted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormInstanceGetMetaDataReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formIDField As System.Guid
    
    Private formModeField As DataFormMode
    
    Private formDefinitionField As FormMetaData
    
    Private helpKeyField As String = ""
    
    ''' <summary>
    ''' Declared as CatalogBase, so the serializer writes whatever instance is assigned as that
    ''' declared type's element.
    ''' </summary>
    Private templateSpecField As CatalogBase
    
    ''' <summary>
    ''' Here TSLong has no DefaultValue, unlike in DataFormLoadReply, so a 0 value is still written
    ''' as an element.
    ''' </summary>
    Private tSLongField As Long
    
    ''' <summary>
    ''' Starts True to match DefaultValue(true), so HasIDForLoad is written only when it is False. A
    ''' reply that leaves the element out reads back as True, not False.
    ''' </summary>
    Private hasIDForLoadField As Boolean = true
    
    ''' <summary>
    ''' These three flags start False to match their DefaultValue(false), so each appears only when
    ''' it is True.
    ''' </summary>
    Private isCLRImplementationField As Boolean = false
    
    Private hasLoadProcedureField As Boolean = false
    
    Private hasContextParameterField As Boolean = false
    
    Private duplicateRecordCheckField As DuplicateRecordCheckType
    
    ''' <summary>
    ''' The last element, at Order 11. It is omitted when the header is "", like the other
    ''' empty-string defaults.
    ''' </summary>
    Private formHeaderField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormID() As System.Guid
        Get
            Return Me.formIDField
        End Get
        Set
            Me.formIDField = value
            Me.RaisePropertyChanged("FormID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormMode() As DataFormMode
        Get
            Return Me.formModeField
        End Get
        Set
            Me.formModeField = value
            Me.RaisePropertyChanged("FormMode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FormDefinition() As FormMetaData
        Get
            Return Me.formDefinitionField
        End Get
        Set
            Me.formDefinitionField = value
            Me.RaisePropertyChanged("FormDefinition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property TemplateSpec() As CatalogBase
        Get
            Return Me.templateSpecField
        End Get
        Set
            Me.templateSpecField = value
            Me.RaisePropertyChanged("TemplateSpec")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property HasIDForLoad() As Boolean
        Get
            Return Me.hasIDForLoadField
        End Get
        Set
            Me.hasIDForLoadField = value
            Me.RaisePropertyChanged("HasIDForLoad")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsCLRImplementation() As Boolean
        Get
            Return Me.isCLRImplementationField
        End Get
        Set
            Me.isCLRImplementationField = value
            Me.RaisePropertyChanged("IsCLRImplementation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasLoadProcedure() As Boolean
        Get
            Return Me.hasLoadProcedureField
        End Get
        Set
            Me.hasLoadProcedureField = value
            Me.RaisePropertyChanged("HasLoadProcedure")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasContextParameter() As Boolean
        Get
            Return Me.hasContextParameterField
        End Get
        Set
            Me.hasContextParameterField = value
            Me.RaisePropertyChanged("HasContextParameter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property DuplicateRecordCheck() As DuplicateRecordCheckType
        Get
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11),  _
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One entry of a drop-down list. All four members are attributes, so an item serializes as a
''' single element with no children. With Value "1" and Label, Description and ImageKey left as "",
''' only Value="1" is written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormDropDownValueListItem
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no initializer or DefaultValue, so Value is written whenever it is not Nothing,
    ''' including when it is an empty string.
    ''' </summary>
    Private valueField As String
    
    Private labelField As String = ""
    
    Private descriptionField As String = ""
    
    Private imageKeyField As String = ""
    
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
    
    ''' <summary>
    ''' Label, Description and ImageKey start as "" to match their DefaultValue, so each is written
    ''' only when it holds some text.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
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
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Unchanged from the other classes. Each class declares its own event and raiser because they
    ''' share no base type.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
