' Defines XML-serializable data classes for data list and search list specifications.
' System.Xml.Serialization attributes fix each member's element or attribute name, its namespace,
' the order elements are written in, and which default values are left out. SearchListSpec holds a
' choice of implementation in Item, an output definition, a lookup view that carries its own
' output definition, and a set of attributes. SearchListOutputType holds an array of
' SearchListOutputFieldType column entries. Each property setter stores the value first and then
' calls RaisePropertyChanged with the property's name. That includes the assignments XmlSerializer
' makes while it reads a document.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class LinkContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either a String or a PageContext, as mapped on Item. The field is typed Object so that
    ''' both fit.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' The two mappings form a choice. On write, the serializer picks the element name from the
    ''' runtime type of the value, so a String becomes ListField and a PageContext becomes
    ''' ListContextID. On read, the element name decides which type is built. A value of any other
    ''' type has no mapping and makes serialization fail. A null value writes neither element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ListField", GetType(String), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ListContextID", GetType(PageContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' The event is raised after the field is updated, so a handler that reads Item sees
            ' the new value. There is no equality check, so assigning the same value again still
            ' notifies.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' All setters of this class share this method. propertyName is passed into the event args
    ''' unchecked, so it must match the property name exactly for listeners that filter by name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden backing field VB creates for the PropertyChanged
        ' event. Copying it to a local first means a handler removed on another thread between the
        ' test and the call cannot leave a null delegate to invoke.
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and the call is skipped, so setting a
        ' property on an unbound instance does only the store.
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class RSSDescriptionRenderer
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a child element. It is left out when null.
    ''' </summary>
    Private customComponentIDField As ComponentIdentifier
    
    ''' <summary>
    ''' Starts at DefaultRenderer to match the DefaultValue on RendererType. The serializer omits
    ''' the attribute whenever the value equals that default, and a reader that finds no attribute
    ''' keeps this initial value. The two must therefore agree for a round trip to keep the value.
    ''' </summary>
    Private rendererTypeField As RSSDescriptionRendererType = RSSDescriptionRendererType.DefaultRenderer
    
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
    ''' Written as an XML attribute rather than an element, so it takes no Order. With RendererType
    ''' left at DefaultRenderer, the output has no RendererType attribute at all. Any other member
    ''' is written by its enum name.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(RSSDescriptionRendererType.DefaultRenderer)>  _
    Public Property RendererType() As RSSDescriptionRendererType
        Get
            Return Me.rendererTypeField
        End Get
        Set
            Me.rendererTypeField = value
            Me.RaisePropertyChanged("RendererType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class DataListFeedAlertType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both parameters are plain strings written as child elements, the open parameter first. A
    ''' null string leaves its element out.
    ''' </summary>
    Private dataWindowOpenParameterField As String
    
    Private dataWindowCloseParameterField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataWindowOpenParameter() As String
        Get
            Return Me.dataWindowOpenParameterField
        End Get
        Set
            Me.dataWindowOpenParameterField = value
            Me.RaisePropertyChanged("DataWindowOpenParameter")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places this element after DataWindowOpenParameter on write. Once any member of a
    ''' class sets Order, the serializer requires Order on every element member of that class, so a
    ''' new element property here needs one too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataWindowCloseParameter() As String
        Get
            Return Me.dataWindowCloseParameterField
        End Get
        Set
            Me.dataWindowCloseParameterField = value
            Me.RaisePropertyChanged("DataWindowCloseParameter")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class DataListTaskReminderAlertType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This is the class's single value. It is written as an attribute of the element that holds
    ''' this type, and omitted when null.
    ''' </summary>
    Private reminderTableNameField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReminderTableName() As String
        Get
            Return Me.reminderTableNameField
        End Get
        Set
            Me.reminderTableNameField = value
            Me.RaisePropertyChanged("ReminderTableName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class DataListSpecSiteSecurity
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' TableName and ColumnName are independent attributes. Nothing here checks that both are set,
    ''' so an instance with one of them null writes only the other.
    ''' </summary>
    Private tableNameField As String
    
    Private columnNameField As String
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class DataListParameterInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' This is an array, so adding an entry means building a new array and assigning it, and that
    ''' assignment is what raises the notification. Replacing an element in place raises nothing.
    ''' </summary>
    Private summaryFieldsField() As String
    
    ''' <summary>
    ''' FormMetaData belongs to bb_dorvetec_commontypes rather than bb_dorvetec_datalist. An element
    ''' in the class namespace is not matched on read.
    ''' </summary>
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
    
    ''' <summary>
    ''' XmlArray writes a SummaryFields wrapper element with one SummaryFieldID child per string.
    ''' For example, an array of two IDs yields a wrapper with two children, and an empty array
    ''' writes an empty wrapper. A null array omits the wrapper entirely, and reading that document
    ''' leaves the property null.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SummaryFieldID", IsNullable:=false)>  _
    Public Property SummaryFields() As String()
        Get
            Return Me.summaryFieldsField
        End Get
        Set
            Me.summaryFieldsField = value
            Me.RaisePropertyChanged("SummaryFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Partial Public Class SearchListSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' Each field below that has an initializer matches the DefaultValue on its property. The
    ''' remaining fields start at their type's default.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Holds a CLRCatalogImplementation or an SPCatalogImplementation, as mapped on Item.
    ''' </summary>
    Private itemField As Object
    
    Private formMetaDataField As FormMetaData
    
    Private outputField As SearchListOutputType
    
    Private lookupViewField As SearchListLookupView
    
    Private optionalFieldsField As SearchListConfigurableOptions
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' The two Guid fields have neither a DefaultValue nor a Specified companion. Their attributes
    ''' are therefore written on every serialization, even when never assigned.
    ''' </summary>
    Private translationFunctionIDField As System.Guid
    
    Private quickFindCriteriaFieldIDField As String
    
    Private exactMatchFieldIDField As String
    
    Private exactMatchCriteriaFieldIDField As String
    
    Private nameResourceKeyField As String = ""
    
    Private imageKeyField As String
    
    Private helpKeyField As String = ""
    
    Private noSecurityRequiredField As Boolean = false
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' Starts True to match DefaultValue(true) on SecurityUIDisplayFeature, so a spec read without
    ''' that attribute reports True.
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true
    
    Private detailViewFormInstanceIdField As System.Guid
    
    Private nameUIOverrideField As String = ""
    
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
    
    ''' <summary>
    ''' A choice between two implementation elements at Order 1, placed between ResourceFile and
    ''' FormMetaData. The runtime type picks CLRSearchList or SPSearchList, and a reader maps each
    ''' name back to its class. Any other type fails to serialize, and null writes neither element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRSearchList", GetType(CLRCatalogImplementation), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("SPSearchList", GetType(SPCatalogImplementation), Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' FormMetaData belongs to bb_dorvetec_commontypes, not to bb_dorvetec_searchlist like the rest
    ''' of this type. The element must carry that namespace to be read back.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=2)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 3 through 5 place Output, LookupView and OptionalFields after FormMetaData.
    ''' LookupView carries its own Output of the same type, so the two hold separate instances and
    ''' can list different fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Output() As SearchListOutputType
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property LookupView() As SearchListLookupView
        Get
            Return Me.lookupViewField
        End Get
        Set
            Me.lookupViewField = value
            Me.RaisePropertyChanged("LookupView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property OptionalFields() As SearchListConfigurableOptions
        Get
            Return Me.optionalFieldsField
        End Get
        Set
            Me.optionalFieldsField = value
            Me.RaisePropertyChanged("OptionalFields")
        End Set
    End Property
    
    ''' <summary>
    ''' From here on, the properties are attributes of the SearchListSpec element. XML attributes
    ''' are unordered, so none of them takes an Order. A null string attribute is not written.
    ''' </summary>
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
    
    ''' <summary>
    ''' Written as the Guid's string form and parsed back on read. Attribute text that is not a
    ''' valid Guid makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TranslationFunctionID() As System.Guid
        Get
            Return Me.translationFunctionIDField
        End Get
        Set
            Me.translationFunctionIDField = value
            Me.RaisePropertyChanged("TranslationFunctionID")
        End Set
    End Property
    
    ''' <summary>
    ''' QuickFindCriteriaFieldID and the two ExactMatch attributes below are stored as given.
    ''' Nothing here checks them against the FieldID values in Output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QuickFindCriteriaFieldID() As String
        Get
            Return Me.quickFindCriteriaFieldIDField
        End Get
        Set
            Me.quickFindCriteriaFieldIDField = value
            Me.RaisePropertyChanged("QuickFindCriteriaFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExactMatchFieldID() As String
        Get
            Return Me.exactMatchFieldIDField
        End Get
        Set
            Me.exactMatchFieldIDField = value
            Me.RaisePropertyChanged("ExactMatchFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExactMatchCriteriaFieldID() As String
        Get
            Return Me.exactMatchCriteriaFieldIDField
        End Get
        Set
            Me.exactMatchCriteriaFieldIDField = value
            Me.RaisePropertyChanged("ExactMatchCriteriaFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty value equals the default, so it is not written and reads back empty. Nothing
    ''' behaves differently: a null attribute is also omitted, but the reader then keeps the initial
    ''' empty value, so Nothing comes back as empty after a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameResourceKey() As String
        Get
            Return Me.nameResourceKeyField
        End Get
        Set
            Me.nameResourceKeyField = value
            Me.RaisePropertyChanged("NameResourceKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the neighbouring key attributes, ImageKey has neither an initializer nor a
    ''' DefaultValue. It starts as Nothing and is written only once it holds a string.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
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
    ''' Written only when True, because False matches its DefaultValue. A spec read without the
    ''' attribute reports False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property NoSecurityRequired() As Boolean
        Get
            Return Me.noSecurityRequiredField
        End Get
        Set
            Me.noSecurityRequiredField = value
            Me.RaisePropertyChanged("NoSecurityRequired")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other attributes of this class, this one is namespace-qualified. It is
    ''' written with a prefix bound to bb_dorvetec_commontypes, and a reader expects it in that
    ''' namespace, so an unqualified SecurityUIFolder attribute is not matched.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SecurityUIDisplayFeature() As Boolean
        Get
            Return Me.securityUIDisplayFeatureField
        End Get
        Set
            Me.securityUIDisplayFeatureField = value
            Me.RaisePropertyChanged("SecurityUIDisplayFeature")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute name follows the property name exactly, ending in Id where the other
    ''' identifiers end in ID. XML names are case-sensitive, so readers must match this spelling.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DetailViewFormInstanceId() As System.Guid
        Get
            Return Me.detailViewFormInstanceIdField
        End Get
        Set
            Me.detailViewFormInstanceIdField = value
            Me.RaisePropertyChanged("DetailViewFormInstanceId")
        End Set
    End Property
    
    ''' <summary>
    ''' An empty override equals the default and is left out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Partial Public Class SearchListOutputType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The array order is the order in which the OutputField elements are written and read back.
    ''' </summary>
    Private outputFieldsField() As SearchListOutputFieldType
    
    ''' <summary>
    ''' Starts as "ID" to match DefaultValue("ID") on PrimaryKeyField, so an output read without the
    ''' attribute uses ID.
    ''' </summary>
    Private primaryKeyFieldField As String = "ID"
    
    Private translationFieldField As String
    
    ''' <summary>
    ''' The OutputFields wrapper holds one OutputField element per entry. Editing an entry changes
    ''' the array only in place, so it raises nothing here, although the entry raises its own
    ''' PropertyChanged.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false)>  _
    Public Property OutputFields() As SearchListOutputFieldType()
        Get
            Return Me.outputFieldsField
        End Get
        Set
            Me.outputFieldsField = value
            Me.RaisePropertyChanged("OutputFields")
        End Set
    End Property
    
    ''' <summary>
    ''' For example, PrimaryKeyField left as "ID" writes no attribute, while "RecordID" writes
    ''' PrimaryKeyField="RecordID".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("ID")>  _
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
    ''' Has no default, so the attribute appears only when a string is set.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Partial Public Class SearchListOutputFieldType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' These three optional child elements are written in the order CurrencyField,
    ''' InstalledProductList, OutputFieldHiddenCondition. Each one is left out when null.
    ''' </summary>
    Private currencyFieldField As CurrencyField
    
    Private installedProductListField As InstalledProductsType
    
    Private outputFieldHiddenConditionField As HiddenCondition
    
    Private fieldIDField As String
    
    Private captionField As String
    
    Private isHiddenField As Boolean = false
    
    ''' <summary>
    ''' An enum with no DefaultValue, so the attribute is always written by member name, even when
    ''' never set.
    ''' </summary>
    Private dataTypeField As FormFieldDataType
    
    Private captionResourceKeyField As String = ""
    
    Private displaySequenceField As Integer
    
    ''' <summary>
    ''' DisplaySequence is an Integer, so an unset one reads as 0. This flag records whether the
    ''' attribute was actually present.
    ''' </summary>
    Private displaySequenceFieldSpecified As Boolean
    
    Private displayDateAsDateTimeField As Boolean = false
    
    Private formatField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    ''' InstalledProductList belongs to bb_dorvetec_commontypes, not bb_dorvetec_searchlist.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=1)>  _
    Public Property InstalledProductList() As InstalledProductsType
        Get
            Return Me.installedProductListField
        End Get
        Set
            Me.installedProductListField = value
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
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
    ''' IsHidden is a flat flag kept alongside the OutputFieldHiddenCondition element. The two are
    ''' stored independently, and nothing here combines them.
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
    ''' The serializer writes this attribute only when DisplaySequenceSpecified is True, and setting
    ''' DisplaySequence does not set the flag. For example, 3 with the flag left False writes
    ''' nothing and reads back as 0 with the flag False. Setting the flag True writes
    ''' DisplaySequence="3".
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
    ''' XmlIgnore keeps the flag itself out of the XML. Under the serializer's rule for a property
    ''' named after another plus Specified, the flag is consulted on write and set to True on read
    ''' when the attribute is found.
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
    
    ''' <summary>
    ''' Written only when True, because False matches its DefaultValue.
    ''' </summary>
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
    
    ''' <summary>
    ''' The empty default means an unformatted field carries no Format attribute.
    ''' </summary>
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Partial Public Class SearchListLookupView
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stored as element text, so characters such as &lt; and &amp; are escaped on write and
    ''' restored on read.
    ''' </summary>
    Private viewSQLField As String
    
    ''' <summary>
    ''' This is separate from SearchListSpec.Output, because the lookup view defines its own output
    ''' columns.
    ''' </summary>
    Private outputField As SearchListOutputType
    
    Private viewNameField As String
    
    Private isExternalViewField As Boolean = false
    
    ''' <summary>
    ''' ViewSQL is written first (Order 0), then Output (Order 1). ViewName and IsExternalView go on
    ''' the element as attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ViewSQL() As String
        Get
            Return Me.viewSQLField
        End Get
        Set
            Me.viewSQLField = value
            Me.RaisePropertyChanged("ViewSQL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Output() As SearchListOutputType
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewName() As String
        Get
            Return Me.viewNameField
        End Get
        Set
            Me.viewNameField = value
            Me.RaisePropertyChanged("ViewName")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when True, and an absent attribute reads back as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsExternalView() As Boolean
        Get
            Return Me.isExternalViewField
        End Get
        Set
            Me.isExternalViewField = value
            Me.RaisePropertyChanged("IsExternalView")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (handler) Is Nothing) Then
            handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
