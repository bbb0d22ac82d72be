' Defines the reply objects and query-field descriptions that are read from and written to XML by
' XmlSerializer when ad hoc queries, smart queries, data lists and reports are saved. Each class
' keeps its values in private backing fields. The serializer reads and writes them through the
' public properties, and each setter stores the value and then raises PropertyChanged with the
' property's name, so listeners such as data bindings see the change. A value equal to a
' property's DefaultValue attribute is left out of the XML, and the two constructors seed fields
' with those same defaults so a round trip restores them. AdHocQuerySelectField is the shared
' column description, nested in the feed and alert infos and subclassed by two output-field types
' that add no members.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryUserGrantedReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts False, so a reply with no Granted attribute deserializes as False, and False alone
    ''' does not tell a denied grant from an absent attribute.
    ''' </summary>
    Private grantedField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Granted() As Boolean
        Get
            Return Me.grantedField
        End Get
        Set
            ' The field is stored before the event is raised, so a handler that reads Granted
            ' inside its callback already gets the new value.
            Me.grantedField = value
            ' Raised on every assignment, including one that stores the value already held, and
            ' also when XmlSerializer sets the property during deserialization.
            Me.RaisePropertyChanged("Granted")
        End Set
    End Property
    
    ''' <summary>
    ''' With no subscribers, RaiseEvent does nothing, so the setters can run before any handler is
    ''' attached.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so subclasses can raise the event. Each setter passes its property name as a
    ''' string literal, so renaming a property means updating that literal too, or listeners that
    ''' filter by name miss the change.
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
Partial Public Class AdHocQuerySaveSmartQueryReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid.Empty until set or read. With no DefaultValue attribute, the ID is always written out,
    ''' Guid.Empty included, and a missing attribute leaves Guid.Empty.
    ''' </summary>
    Private smartQueryIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryID() As System.Guid
        Get
            Return Me.smartQueryIDField
        End Get
        Set
            Me.smartQueryIDField = value
            Me.RaisePropertyChanged("SmartQueryID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/sqlserver/2005/06/30/reporting/reportingservices")>  _
Partial Public Class Warning
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Warning is bound to the reporting services namespace, not to the DorveTec API namespace the
    ''' reply classes use. Changing the XmlType namespace stops these elements from binding to
    ''' this class. There is no constructor, so any element missing from a warning leaves its
    ''' string as Nothing.
    ''' </summary>
    Private codeField As String
    
    ''' <summary>
    ''' All five strings start as Nothing. XmlSerializer writes no element for a Nothing string, so
    ''' a Nothing read back means that element was absent.
    ''' </summary>
    Private severityField As String
    
    Private objectNameField As String
    
    Private objectTypeField As String
    
    Private messageField As String
    
    ''' <summary>
    ''' Order values 0 to 4 fix the sequence in which the child elements are written. Once any
    ''' element member of a type carries an Order, every element member of that type needs one, or
    ''' the serializer throws when it builds its mapping, so a new element here needs Order 5.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            ' Code, Severity and the other strings accept any text, and nothing here checks
            ' Severity against a fixed set of values.
            Me.codeField = value
            Me.RaisePropertyChanged("Code")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Severity() As String
        Get
            Return Me.severityField
        End Get
        Set
            Me.severityField = value
            Me.RaisePropertyChanged("Severity")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ObjectType() As String
        Get
            Return Me.objectTypeField
        End Get
        Set
            Me.objectTypeField = value
            Me.RaisePropertyChanged("ObjectType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
            Me.RaisePropertyChanged("Message")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Warning has its own copy of this helper and event because it inherits directly from
        ' Object like every other base class here.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQuerySaveReportToCatalogAndReportServerReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the reply carries no Warnings element, so callers must check for Nothing before
    ''' looping over it.
    ''' </summary>
    Private warningsField() As Warning
    
    Private reportIDField As System.Guid
    
    ''' <summary>
    ''' XmlArray writes a Warnings wrapper element with one child element per Warning, in array
    ''' order. ReportID goes on the reply element itself as an attribute and so takes no Order.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Warnings() As Warning()
        Get
            ' Returns the stored array itself, so changing one of its elements raises no
            ' PropertyChanged. Only assigning a whole array does.
            Return Me.warningsField
        End Get
        Set
            Me.warningsField = value
            Me.RaisePropertyChanged("Warnings")
        End Set
    End Property
    
    ''' <summary>
    ''' Guid.Empty when the attribute is missing; it is always written, since no DefaultValue is
    ''' declared.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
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
Partial Public Class AdHocQuerySaveReportReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same ID-only reply shape as the catalog-and-server reply, without the warnings array.
    ''' ReportID reads back as Guid.Empty when absent.
    ''' </summary>
    Private reportIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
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
Partial Public Class AdHocQuerySaveDataListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid.Empty if the DataListID attribute is absent, and written on output even when it is
    ''' Guid.Empty, since no DefaultValue is declared.
    ''' </summary>
    Private dataListIDField As System.Guid
    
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
Partial Public Class AdHocQueryDataListFeedAlertInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing until set or until a PublicationDateField element is read, and a Nothing value is
    ''' left out of the XML. The element may hold either output-field subclass, through the
    ''' XmlInclude attributes on AdHocQuerySelectField.
    ''' </summary>
    Private publicationDateFieldField As AdHocQuerySelectField
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PublicationDateField() As AdHocQuerySelectField
        Get
            Return Me.publicationDateFieldField
        End Get
        Set
            Me.publicationDateFieldField = value
            Me.RaisePropertyChanged("PublicationDateField")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySmartQueryOutputField)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryDataListOutputField))>  _
Partial Public Class AdHocQuerySelectField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlInclude attributes on this class let the serializer write and read an xsi:type for
    ''' the smart-query and data-list output-field subclasses wherever an AdHocQuerySelectField is
    ''' declared, as in the feed and alert infos. Another subclass would need its own XmlInclude.
    ''' IDSetFieldInfo is the one member the constructor leaves as Nothing.
    ''' </summary>
    Private iDSetFieldInfoField As AdHocQueryIDSetFieldInfo
    
    Private objectNameField As String
    
    Private columnNameField As String
    
    Private parentPathField As String
    
    Private displayPathField As String
    
    Private aliasNameField As String
    
    Private aggregateTypeField As AggregateType
    
    Private isIDSetFieldField As Boolean
    
    Private dataListFilterOperatorField As ComparisonOperator
    
    Private smartQueryFilterOperatorField As ComparisonOperator
    
    Private isHiddenField As Boolean
    
    ''' <summary>
    ''' Seeds each attribute-backed field with the value named in its DefaultValue attribute. The
    ''' serializer omits an attribute equal to its default, so the omitted value must come back the
    ''' same way: an AliasName of "" is not written, and on reading the constructor's "" stays
    ''' instead of Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.objectNameField = ""
        Me.columnNameField = ""
        Me.parentPathField = ""
        Me.displayPathField = ""
        Me.aliasNameField = ""
        ' Written fully qualified, which avoids the clash between the property named AggregateType
        ' and the enum type of the same name. ComparisonOperator needs no prefix, as no member of
        ' this class shares its name.
        Me.aggregateTypeField = CustomEventManager.BBDorveTecWebSvc.AggregateType.None
        ' Both Booleans start False to match DefaultValue(false), so False is never written and a
        ' missing attribute reads back as False.
        Me.isIDSetFieldField = false
        Me.dataListFilterOperatorField = ComparisonOperator.EqualTo
        Me.smartQueryFilterOperatorField = ComparisonOperator.EqualTo
        Me.isHiddenField = false
    End Sub
    
    ''' <summary>
    ''' The only child element, so Order 0 is its whole sequence. Every other member of a select
    ''' field is an attribute on the field element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDSetFieldInfo() As AdHocQueryIDSetFieldInfo
        Get
            Return Me.iDSetFieldInfoField
        End Get
        Set
            Me.iDSetFieldInfoField = value
            Me.RaisePropertyChanged("IDSetFieldInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue("") makes the serializer skip an empty ObjectName, and a Nothing string is
    ''' skipped too, so both read back as "" from the constructor. ColumnName, ParentPath,
    ''' DisplayPath and AliasName follow the same rule.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ParentPath() As String
        Get
            Return Me.parentPathField
        End Get
        Set
            Me.parentPathField = value
            Me.RaisePropertyChanged("ParentPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    ''' <summary>
    ''' Left out of the XML when None. The default is qualified for the same name clash as in the
    ''' constructor.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.AggregateType.None)>  _
    Public Property AggregateType() As AggregateType
        Get
            Return Me.aggregateTypeField
        End Get
        Set
            Me.aggregateTypeField = value
            Me.RaisePropertyChanged("AggregateType")
        End Set
    End Property
    
    ''' <summary>
    ''' IsIDSetField and IDSetFieldInfo are set independently, and no code here keeps them
    ''' consistent with each other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsIDSetField() As Boolean
        Get
            Return Me.isIDSetFieldField
        End Get
        Set
            Me.isIDSetFieldField = value
            Me.RaisePropertyChanged("IsIDSetField")
        End Set
    End Property
    
    ''' <summary>
    ''' The data-list and smart-query operators are stored separately and both default to EqualTo.
    ''' An EqualTo value is therefore never written, and a missing attribute means EqualTo.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.ComparisonOperator.EqualTo)>  _
    Public Property DataListFilterOperator() As ComparisonOperator
        Get
            Return Me.dataListFilterOperatorField
        End Get
        Set
            Me.dataListFilterOperatorField = value
            Me.RaisePropertyChanged("DataListFilterOperator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.ComparisonOperator.EqualTo)>  _
    Public Property SmartQueryFilterOperator() As ComparisonOperator
        Get
            Return Me.smartQueryFilterOperatorField
        End Get
        Set
            Me.smartQueryFilterOperatorField = value
            Me.RaisePropertyChanged("SmartQueryFilterOperator")
        End Set
    End Property
    
    ''' <summary>
    ''' Only True is ever written, since False matches the default and is omitted.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The two output-field subclasses add no members, so they inherit every property, this helper
    ''' and the event from here.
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
Partial Public Class AdHocQuerySmartQueryOutputField
    Inherits AdHocQuerySelectField
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryDataListOutputField
    Inherits AdHocQuerySelectField
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryDataListRssFeedInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The three select-field elements are written in Order 0, 1 and 2. Each may be Nothing, since
    ''' no constructor creates them, and each can hold either output-field subclass.
    ''' </summary>
    Private itemIDFieldField As AdHocQuerySelectField
    
    Private itemTitleFieldField As AdHocQuerySelectField
    
    Private publicationDateFieldField As AdHocQuerySelectField
    
    ''' <summary>
    ''' No DefaultValue and no constructor, so ChannelTitle starts as Nothing, is left out of the
    ''' XML while Nothing, and reads back as Nothing when absent.
    ''' </summary>
    Private channelTitleField As String
    
    ''' <summary>
    ''' An enum attribute with no DefaultValue is always written, and a reply without it leaves the
    ''' enum's zero value. An XML value that matches no RSSFeedType name makes deserialization fail.
    ''' </summary>
    Private feedTypeField As RSSFeedType
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ItemIDField() As AdHocQuerySelectField
        Get
            Return Me.itemIDFieldField
        End Get
        Set
            Me.itemIDFieldField = value
            Me.RaisePropertyChanged("ItemIDField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ItemTitleField() As AdHocQuerySelectField
        Get
            Return Me.itemTitleFieldField
        End Get
        Set
            Me.itemTitleFieldField = value
            Me.RaisePropertyChanged("ItemTitleField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property PublicationDateField() As AdHocQuerySelectField
        Get
            Return Me.publicationDateFieldField
        End Get
        Set
            Me.publicationDateFieldField = value
            Me.RaisePropertyChanged("PublicationDateField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChannelTitle() As String
        Get
            Return Me.channelTitleField
        End Get
        Set
            Me.channelTitleField = value
            Me.RaisePropertyChanged("ChannelTitle")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FeedType() As RSSFeedType
        Get
            Return Me.feedTypeField
        End Get
        Set
            Me.feedTypeField = value
            Me.RaisePropertyChanged("FeedType")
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
Partial Public Class AdHocQuerySaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Guid.Empty when absent. Like the other Guid attributes of this reply, it has no
    ''' DefaultValue, so Guid.Empty is written out rather than omitted.
    ''' </summary>
    Private adHocQueryIDField As System.Guid
    
    Private ownerField As String
    
    Private ownerIDField As System.Guid
    
    Private othersCanModifyField As Boolean
    
    ''' <summary>
    ''' AddedByID and ChangedByID pair with the user-name strings below. Each member of a pair is
    ''' set on its own, and the code keeps no link between an ID and its name.
    ''' </summary>
    Private addedByIDField As System.Guid
    
    Private addedByUserNameField As String
    
    Private changedByIDField As System.Guid
    
    Private changedByUserNameField As String
    
    Private dateAddedField As System.DateTime
    
    Private dateChangedField As System.DateTime
    
    Private iDSetRegisterIDField As System.Guid
    
    ''' <summary>
    ''' OthersCanModify starts as True to match its DefaultValue attribute, so an omitted
    ''' attribute reads back as True.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.othersCanModifyField = true
    End Sub
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    ''' <summary>
    ''' The DefaultValue "" only keeps an empty Owner out of the XML. The constructor does not
    ''' set the field, so it starts as Nothing and a missing attribute reads back as Nothing.
    ''' Callers should treat Nothing and "" alike.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
            Me.RaisePropertyChanged("Owner")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OwnerID() As System.Guid
        Get
            Return Me.ownerIDField
        End Get
        Set
            Me.ownerIDField = value
            Me.RaisePropertyChanged("OwnerID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property OthersCanModify() As Boolean
        Get
            Return Me.othersCanModifyField
        End Get
        Set
            Me.othersCanModifyField = value
            Me.RaisePropertyChanged("OthersCanModify")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddedByID() As System.Guid
        Get
            Return Me.addedByIDField
        End Get
        Set
            Me.addedByIDField = value
            Me.RaisePropertyChanged("AddedByID")
        End Set
    End Property
    
    ''' <summary>
    ''' AddedByUserName and ChangedByUserName keep the same Nothing-versus-empty behavior described
    ''' for Owner.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AddedByUserName() As String
        Get
            Return Me.addedByUserNameField
        End Get
        Set
            Me.addedByUserNameField = value
            Me.RaisePropertyChanged("AddedByUserName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChangedByID() As System.Guid
        Get
            Return Me.changedByIDField
        End Get
        Set
            Me.changedByIDField = value
            Me.RaisePropertyChanged("ChangedByID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ChangedByUserName() As String
        Get
            Return Me.changedByUserNameField
        End Get
        Set
            Me.changedByUserNameField = value
            Me.RaisePropertyChanged("ChangedByUserName")
        End Set
    End Property
    
    ''' <summary>
    ''' The default string equals Date.MinValue, which is also the field's initial value. An unset
    ''' DateAdded is therefore not written, and a missing attribute reads back as Date.MinValue.
    ''' Test against Date.MinValue, since Date is a value type and is never Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
    Public Property DateAdded() As Date
        Get
            Return Me.dateAddedField
        End Get
        Set
            Me.dateAddedField = value
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property
    
    ''' <summary>
    ''' Same MinValue rule as DateAdded. The two dates are set independently, so nothing here makes
    ''' DateChanged fall on or after DateAdded.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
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
    ''' Guid.Empty when the attribute is missing. It has the same name and type as the ID carried by
    ''' the refresh reply below.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDSetRegisterID() As System.Guid
        Get
            Return Me.iDSetRegisterIDField
        End Get
        Set
            Me.iDSetRegisterIDField = value
            Me.RaisePropertyChanged("IDSetRegisterID")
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
Partial Public Class AdHocQueryRefreshStaticIDSetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Carries only the ID-set register ID, under the same attribute name and Guid type used by
    ''' AdHocQuerySaveReply. It reads back as Guid.Empty when absent and is always written, since no
    ''' DefaultValue is declared.
    ''' </summary>
    Private iDSetRegisterIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDSetRegisterID() As System.Guid
        Get
            Return Me.iDSetRegisterIDField
        End Get
        Set
            Me.iDSetRegisterIDField = value
            Me.RaisePropertyChanged("IDSetRegisterID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
