' Maps specification XML onto VB objects through XmlSerializer, for table pieces such as triggers
' and included index fields, and for data list specifications with their RSS feed settings.
' DataListSpec is the root of the data list side. It holds the RSS feed description, whose channel
' and item settings refer to formatted strings, images, groups and links in this same document.
' Every class follows one pattern: each property is backed by a private field, and each setter
' stores the value and then raises PropertyChanged with the property's name. Attributes on each
' property decide whether it becomes an XML element or attribute, its order and namespace, and
' when it is left out of the output. With Option Strict Off, implicit narrowing conversions
' compile and late-bound calls are allowed, such as members called on the Object-typed
' DataListSpec.Item.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' IndexIncludeFieldType is read and written in the bb_dorvetec_table namespace. XmlSerializer
''' matches on both element name and namespace when reading, so this namespace must stay in step
''' with the XML it reads.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class IndexIncludeFieldType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
    ''' <summary>
    ''' With no explicit name, XmlSerializer uses the property name as the XML attribute name.
    ''' Renaming this property, or any other property in these classes, changes the XML it reads and
    ''' writes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' The setter stores the value and raises the event even when the new value equals the
            ' old one, so listeners may get notifications that change nothing.
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer creates new instances when it reads, so no handler is attached while the
    ''' setters run and nothing is notified during reading.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Callers must pass the exact property name string. Renaming a property without updating its
    ''' string leaves listeners watching a name that never arrives.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Trigger stores CreateTriggerSQL as a child element and Name, Enabled and Description as
''' attributes, all in the table namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_table")>  _
Public Class Trigger
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private createTriggerSQLField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' This initializer must match the DefaultValue(true) on Enabled. XmlSerializer does not write
    ''' an attribute whose value equals its DefaultValue, and it does not assign anything when the
    ''' attribute is missing on read. So a true value round-trips only because a new object already
    ''' starts at true.
    ''' </summary>
    Private enabledField As Boolean = true
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Once any element member of a type has an Order, XmlSerializer requires an Order on every
    ''' element member of that type, or it refuses to build a serializer. A new element property
    ''' here needs Order:=1 or higher.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateTriggerSQL() As String
        Get
            Return Me.createTriggerSQLField
        End Get
        Set
            Me.createTriggerSQLField = value
            Me.RaisePropertyChanged("CreateTriggerSQL")
        End Set
    End Property
    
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
    ''' When Enabled is true, no Enabled attribute is written. Only Enabled="false" appears in the
    ''' output, and reading that back sets the field to false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property Enabled() As Boolean
        Get
            Return Me.enabledField
        End Get
        Set
            Me.enabledField = value
            Me.RaisePropertyChanged("Enabled")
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Partial Public Class DataListSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' DataListSpec declares no PropertyChanged event and no RaisePropertyChanged of its own. Its
    ''' setters call the RaisePropertyChanged that is visible to it through CatalogBase or the
    ''' partial class.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private rSSFeedField As DataListRSSFeedType
    
    Private emailFeedAlertField As DataListFeedAlertType
    
    Private taskReminderAlertField As DataListTaskReminderAlertType
    
    ''' <summary>
    ''' Typed as Object so that either of the two implementation classes listed on the Item property
    ''' can be stored here. Other types can still be assigned, but XmlSerializer cannot write them.
    ''' </summary>
    Private itemField As Object
    
    Private contextField As ContextInformation
    
    Private siteSecurityField As DataListSpecSiteSecurity
    
    Private parametersField As DataListParameterInfo
    
    Private outputField As DataListOutputType
    
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    Private lastUpdatedSourceField As DataLastUpdatedSource
    
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' The initializers on these four flags and on nameUIOverrideField each match the DefaultValue
    ''' on their property. Because of that, an attribute missing on read yields the same value that
    ''' was left unwritten on write.
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true
    
    Private bPSecurityContextIDIsParameterSetIDField As Boolean = false
    
    Private skipOutputSchemaValidationField As Boolean = false
    
    Private noSecurityRequiredField As Boolean = false
    
    Private nameUIOverrideField As String = ""
    
    ''' <summary>
    ''' Element Order runs from 0 to 10 through this class. XmlSerializer writes the child elements
    ''' in that sequence, and a new element property must take an Order value too.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RSSFeed() As DataListRSSFeedType
        Get
            Return Me.rSSFeedField
        End Get
        Set
            Me.rSSFeedField = value
            Me.RaisePropertyChanged("RSSFeed")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EmailFeedAlert() As DataListFeedAlertType
        Get
            Return Me.emailFeedAlertField
        End Get
        Set
            Me.emailFeedAlertField = value
            Me.RaisePropertyChanged("EmailFeedAlert")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property TaskReminderAlert() As DataListTaskReminderAlertType
        Get
            Return Me.taskReminderAlertField
        End Get
        Set
            Me.taskReminderAlertField = value
            Me.RaisePropertyChanged("TaskReminderAlert")
        End Set
    End Property
    
    ''' <summary>
    ''' Item shares Order 4 between two element names, so exactly one of them appears in that
    ''' position. On write, the runtime type picks the name: an SPCatalogImplementation becomes
    ''' SPDataList and a CLRCatalogImplementation becomes CLRDataList. On read, the element name
    ''' picks the class to create. If Item holds an object of any other type, serializing fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SPDataList", GetType(SPCatalogImplementation), Order:=4),  _
     System.Xml.Serialization.XmlElementAttribute("CLRDataList", GetType(CLRCatalogImplementation), Order:=4)>  _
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
    ''' Context, SiteSecurity, Parameters and Output are reference types with no Specified flag.
    ''' When they are null, XmlSerializer writes no element, and a missing element on read leaves
    ''' them null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Context() As ContextInformation
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            Me.RaisePropertyChanged("Context")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SiteSecurity() As DataListSpecSiteSecurity
        Get
            Return Me.siteSecurityField
        End Get
        Set
            Me.siteSecurityField = value
            Me.RaisePropertyChanged("SiteSecurity")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property Parameters() As DataListParameterInfo
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property Output() As DataListOutputType
        Get
            Return Me.outputField
        End Get
        Set
            Me.outputField = value
            Me.RaisePropertyChanged("Output")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the one element read and written in bb_dorvetec_pagedefinition rather than the
    ''' bb_dorvetec_datalist namespace of its type. An AlterExistingPages element in the data list
    ''' namespace does not bind to this property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=9)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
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
    ''' Qualified form places this attribute in bb_dorvetec_commontypes, so in the XML it must
    ''' carry that namespace's prefix. An unprefixed SecurityUIFolder attribute is not read into
    ''' this property.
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
    
    ''' <summary>
    ''' With DefaultValue(true) and a field that starts at true, this attribute appears in the XML
    ''' only when it is false.
    ''' </summary>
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
    ''' Written only when true. A missing attribute reads as false because of the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BPSecurityContextIDIsParameterSetID() As Boolean
        Get
            Return Me.bPSecurityContextIDIsParameterSetIDField
        End Get
        Set
            Me.bPSecurityContextIDIsParameterSetIDField = value
            Me.RaisePropertyChanged("BPSecurityContextIDIsParameterSetID")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when true, just like the other false-default flags here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipOutputSchemaValidation() As Boolean
        Get
            Return Me.skipOutputSchemaValidationField
        End Get
        Set
            Me.skipOutputSchemaValidationField = value
            Me.RaisePropertyChanged("SkipOutputSchemaValidation")
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when true. When the attribute is absent, the object keeps the initializer's
    ''' false.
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
    ''' The DefaultValue and the initializer match, so a value left unchanged is not written, and
    ''' reading a document without the attribute restores that same initial value.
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

''' <summary>
''' DataListRSSFeedType ties together one Channel element and one Item element, which describe the
''' feed as a whole and each entry in it, plus a style attribute.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataListRSSFeedType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private channelField As RSSChannelType
    
    Private itemField As RSSItemType
    
    ''' <summary>
    ''' A new instance starts with style set to RSSFeedType.feed, so a document with no style
    ''' attribute leaves that value in place after reading.
    ''' </summary>
    Private styleField As RSSFeedType = RSSFeedType.feed
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Channel() As RSSChannelType
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
            Me.RaisePropertyChanged("Channel")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Item() As RSSItemType
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' This property name is lowercase, unlike the rest, and the XML attribute is named exactly
    ''' "style". Capitalising the property would change the attribute name the XML must use.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property style() As RSSFeedType
        Get
            Return Me.styleField
        End Get
        Set
            Me.styleField = value
            Me.RaisePropertyChanged("style")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RSSChannelType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid is a value type and can never be null, so a separate flag records whether the element
    ''' is really present.
    ''' </summary>
    Private viewDataFormIDField As System.Guid
    
    Private viewDataFormIDFieldSpecified As Boolean
    
    Private titleField As FormattedStringType
    
    Private descriptionField As FormattedStringType
    
    Private authorField As FormattedStringType
    
    Private imageField As RSSImage
    
    Private groupsField() As FeedGroupType
    
    Private categoriesField() As FormattedStringType
    
    ''' <summary>
    ''' XmlSerializer writes ViewDataFormID only when ViewDataFormIDSpecified is true, and it sets
    ''' that flag to true when it reads the element. Setting a Guid here without also setting the
    ''' flag leaves the element out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ViewDataFormID() As System.Guid
        Get
            Return Me.viewDataFormIDField
        End Get
        Set
            Me.viewDataFormIDField = value
            Me.RaisePropertyChanged("ViewDataFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML, while XmlSerializer still finds it by its name,
    ''' ViewDataFormID followed by Specified. Renaming either property breaks that pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ViewDataFormIDSpecified() As Boolean
        Get
            Return Me.viewDataFormIDFieldSpecified
        End Get
        Set
            Me.viewDataFormIDFieldSpecified = value
            Me.RaisePropertyChanged("ViewDataFormIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Title, Description and Author all share the FormattedStringType shape: a caption or resource
    ''' key attribute plus an optional list of field arguments.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Title() As FormattedStringType
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Description() As FormattedStringType
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Author() As FormattedStringType
        Get
            Return Me.authorField
        End Get
        Set
            Me.authorField = value
            Me.RaisePropertyChanged("Author")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Image() As RSSImage
        Get
            Return Me.imageField
        End Get
        Set
            Me.imageField = value
            Me.RaisePropertyChanged("Image")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray wraps the list in a Groups element that holds one Group element per entry. A null
    ''' array writes no Groups element. IsNullable false means null entries are not written as nil
    ''' elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=5),  _
     System.Xml.Serialization.XmlArrayItem("Group", IsNullable:=false)>  _
    Public Property Groups() As FeedGroupType()
        Get
            Return Me.groupsField
        End Get
        Set
            Me.groupsField = value
            Me.RaisePropertyChanged("Groups")
        End Set
    End Property
    
    ''' <summary>
    ''' Categories uses the same wrapper scheme: a Categories element containing one Category
    ''' element for each FormattedStringType.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=6),  _
     System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=false)>  _
    Public Property Categories() As FormattedStringType()
        Get
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
            Me.RaisePropertyChanged("Categories")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' FormattedStringType is the shared text shape used by channel, image and item titles,
''' descriptions, authors and categories. Caption and ResourceKey are attributes, and FieldArguments
''' is a wrapped list of strings.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FormattedStringType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private fieldArgumentsField() As String
    
    Private captionField As String
    
    Private resourceKeyField As String
    
    ''' <summary>
    ''' On write, each string in the array becomes one Field element inside a FieldArguments
    ''' element. For example, two strings produce two Field children under a single FieldArguments
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property FieldArguments() As String()
        Get
            Return Me.fieldArgumentsField
        End Get
        Set
            Me.fieldArgumentsField = value
            Me.RaisePropertyChanged("FieldArguments")
        End Set
    End Property
    
    ''' <summary>
    ''' Caption and ResourceKey are plain optional string attributes. A null value is not written,
    ''' and a missing attribute leaves the property null.
    ''' </summary>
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
    Public Property ResourceKey() As String
        Get
            Return Me.resourceKeyField
        End Get
        Set
            Me.resourceKeyField = value
            Me.RaisePropertyChanged("ResourceKey")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' RSSImage carries an image key and formatted title and description as elements, plus optional
''' integer Height and Width attributes.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist")>  _
Public Class RSSImage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private imageKeyField As String
    
    Private titleField As FormattedStringType
    
    Private descriptionField As FormattedStringType
    
    ''' <summary>
    ''' Integer attributes cannot be null, so each of Height and Width is paired with a Specified
    ''' flag that records whether it is present.
    ''' </summary>
    Private heightField As Integer
    
    Private heightFieldSpecified As Boolean
    
    Private widthField As Integer
    
    Private widthFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Title() As FormattedStringType
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Description() As FormattedStringType
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' Height is written only when HeightSpecified is true. For example, setting Height to 32 and
    ''' leaving HeightSpecified false writes no Height attribute, and the 32 is lost on the next
    ''' read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Height() As Integer
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
            Me.RaisePropertyChanged("Height")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer sets this flag when a Height attribute is read. XmlIgnore keeps the flag
    ''' itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HeightSpecified() As Boolean
        Get
            Return Me.heightFieldSpecified
        End Get
        Set
            Me.heightFieldSpecified = value
            Me.RaisePropertyChanged("HeightSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Width follows the same rule as Height: it is written only when WidthSpecified is true.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Width() As Integer
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
            Me.RaisePropertyChanged("Width")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WidthSpecified() As Boolean
        Get
            Return Me.widthFieldSpecified
        End Get
        Set
            Me.widthFieldSpecified = value
            Me.RaisePropertyChanged("WidthSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' FeedGroupType is a single Field attribute. It is written as one Group element inside a channel's
''' Groups list.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FeedGroupType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private fieldField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
            Me.RaisePropertyChanged("Field")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' RSSItemType describes each feed entry. IDField and PublicationDateField are string elements,
''' while Title, Author and Categories reuse FormattedStringType. DefaultLink and
''' DescriptionRenderer are child elements of their own.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RSSItemType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDFieldField As String
    
    Private titleField As FormattedStringType
    
    Private publicationDateFieldField As String
    
    Private defaultLinkField As ItemLink
    
    Private descriptionRendererField As RSSDescriptionRenderer
    
    Private authorField As FormattedStringType
    
    Private categoriesField() As FormattedStringType
    
    ''' <summary>
    ''' IDField and PublicationDateField are reference-typed strings, so a null value simply leaves
    ''' the element out, with no Specified flag needed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDField() As String
        Get
            Return Me.iDFieldField
        End Get
        Set
            Me.iDFieldField = value
            Me.RaisePropertyChanged("IDField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Title() As FormattedStringType
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
            Me.RaisePropertyChanged("Title")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property PublicationDateField() As String
        Get
            Return Me.publicationDateFieldField
        End Get
        Set
            Me.publicationDateFieldField = value
            Me.RaisePropertyChanged("PublicationDateField")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultLink is an ItemLink, whose TabID is optional and whose PageID is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DefaultLink() As ItemLink
        Get
            Return Me.defaultLinkField
        End Get
        Set
            Me.defaultLinkField = value
            Me.RaisePropertyChanged("DefaultLink")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property DescriptionRenderer() As RSSDescriptionRenderer
        Get
            Return Me.descriptionRendererField
        End Get
        Set
            Me.descriptionRendererField = value
            Me.RaisePropertyChanged("DescriptionRenderer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Author() As FormattedStringType
        Get
            Return Me.authorField
        End Get
        Set
            Me.authorField = value
            Me.RaisePropertyChanged("Author")
        End Set
    End Property
    
    ''' <summary>
    ''' An item's Categories use the same Categories and Category wrapper as the channel's list.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=6),  _
     System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=false)>  _
    Public Property Categories() As FormattedStringType()
        Get
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
            Me.RaisePropertyChanged("Categories")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' ItemLink holds a LinkContext element and two Guid elements. Only TabID has a Specified flag, so
''' the two Guids behave differently when absent.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_datalist"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ItemLink
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private contextIDField As LinkContext
    
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    Private tabIDFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ContextID() As LinkContext
        Get
            Return Me.contextIDField
        End Get
        Set
            Me.contextIDField = value
            Me.RaisePropertyChanged("ContextID")
        End Set
    End Property
    
    ''' <summary>
    ''' PageID has no Specified flag, so it is always written. An unset PageID goes out as
    ''' Guid.Empty, and a document with no PageID element reads back as Guid.Empty.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    ''' <summary>
    ''' TabID is written only when TabIDSpecified is true, and reading a TabID element sets that
    ''' flag. This lets code tell a missing TabID apart from an empty Guid.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TabIDSpecified() As Boolean
        Get
            Return Me.tabIDFieldSpecified
        End Get
        Set
            Me.tabIDFieldSpecified = value
            Me.RaisePropertyChanged("TabIDSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' ItemLink raises the same PropertyChanged notifications as the other classes, including when
    ''' a Specified flag changes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
