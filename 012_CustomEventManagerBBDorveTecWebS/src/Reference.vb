' Defines XML-serializable data classes for a web service: a request to perform a record operation
' with its security context, and replies carrying an RSS feed, map rows, KPI values and data-list
' metadata. Each class keeps one private backing field per public property, and each setter stores
' the value and then calls RaisePropertyChanged with the property's own name. XmlSerializer
' attributes decide the wire shape: elements in the sequence set by Order, some members as XML
' attributes, and some left out when they equal a DefaultValue. RecordOperationPerformRequest
' nests RequestSecurityContext, which nests RecordContext, while MapEntityLoadReply holds an array
' of MapEntityResultRow. All the classes share one XML namespace, so their elements must be read
' in that namespace.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Request to run one record operation, chosen by RecordOperationID or RecordOperationName, against
''' ID or IDList, with optional Parameters and a DeferredResultKey. RaisePropertyChanged is not
''' declared here, so every setter relies on the one inherited from ServiceRequest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationPerformRequest
    Inherits CustomEventManager.BBDorveTecWebSvc.ServiceRequest
    
    Private recordOperationIDField As System.Guid
    
    ''' <summary>
    ''' Starts as "", matching the DefaultValue on RecordOperationName. XmlSerializer skips writing
    ''' a member equal to its DefaultValue, and on reading a missing element it leaves the field at
    ''' its initializer, so the two must stay equal for a value to round-trip.
    ''' </summary>
    Private recordOperationNameField As String = ""
    
    Private idField As String
    
    Private securityContextField As CustomEventManager.BBDorveTecWebSvc.RequestSecurityContext
    
    Private iDListField() As String
    
    ''' <summary>
    ''' Starts True, matching DefaultValue(true) on ProcessWorkflowTriggers. A True value is
    ''' therefore never written, and only False reaches the XML as an element.
    ''' </summary>
    Private processWorkflowTriggersField As Boolean = true
    
    Private parametersField As CustomEventManager.BBDorveTecWebSvc.DataFormItem
    
    Private deferredResultKeyField As System.Guid
    
    ''' <summary>
    ''' Order values 0 to 7 fix the element sequence. XmlSerializer rejects a type where some
    ''' element members have Order and others do not, so any new property needs its own Order,
    ''' normally the next number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RecordOperationID() As System.Guid
        Get
            ' Guid is a value type, so a request that never sets this still serializes the element
            ' with the Guid's default value rather than leaving it out.
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordOperationName() As String
        Get
            Return Me.recordOperationNameField
        End Get
        Set
            Me.recordOperationNameField = value
            Me.RaisePropertyChanged("RecordOperationName")
        End Set
    End Property
    
    ''' <summary>
    ''' Single-record target. IDList at Order 4 carries several targets, and nothing in this class
    ''' stops both from being set at once.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SecurityContext() As CustomEventManager.BBDorveTecWebSvc.RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray writes a wrapper element with one child per string. When the array is Nothing the
    ''' wrapper is left out altogether, and an empty array gives an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property IDList() As String()
        Get
            ' Returns the stored array itself, not a copy, so changing its items raises no
            ' PropertyChanged; only assigning a new array does.
            Return Me.iDListField
        End Get
        Set
            Me.iDListField = value
            Me.RaisePropertyChanged("IDList")
        End Set
    End Property
    
    ''' <summary>
    ''' When this is False the element is written. When it is True (the default) the element is
    ''' omitted, per the note on the backing field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ProcessWorkflowTriggers() As Boolean
        Get
            Return Me.processWorkflowTriggersField
        End Get
        Set
            Me.processWorkflowTriggersField = value
            Me.RaisePropertyChanged("ProcessWorkflowTriggers")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property Parameters() As CustomEventManager.BBDorveTecWebSvc.DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, even when unset, because there is no DefaultValue on this Guid.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Security context sent inside a request. SecurityFeatureID and SecurityFeatureType name the
''' feature, while RecordContext and AttributeContext can narrow it to one record or attribute.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RequestSecurityContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private securityFeatureIDField As System.Guid
    
    ''' <summary>
    ''' Starts at SecurityFeatureType.None. The DefaultValue on the property is given as the integer
    ''' 0, so whether None is skipped on output depends on None having that underlying value in the
    ''' enum.
    ''' </summary>
    Private securityFeatureTypeField As CustomEventManager.BBDorveTecWebSvc.SecurityFeatureType = CustomEventManager.BBDorveTecWebSvc.SecurityFeatureType.None
    
    Private recordContextField As CustomEventManager.BBDorveTecWebSvc.RecordContext
    
    Private attributeContextField As CustomEventManager.BBDorveTecWebSvc.AttributeContext
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityFeatureID() As System.Guid
        Get
            Return Me.securityFeatureIDField
        End Get
        Set
            Me.securityFeatureIDField = value
            Me.RaisePropertyChanged("SecurityFeatureID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property SecurityFeatureType() As CustomEventManager.BBDorveTecWebSvc.SecurityFeatureType
        Get
            Return Me.securityFeatureTypeField
        End Get
        Set
            Me.securityFeatureTypeField = value
            Me.RaisePropertyChanged("SecurityFeatureType")
        End Set
    End Property
    
    ''' <summary>
    ''' Reference types stay Nothing until assigned, and XmlSerializer omits a Nothing element here,
    ''' so a context with no record leaves out the RecordContext element entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property RecordContext() As CustomEventManager.BBDorveTecWebSvc.RecordContext
        Get
            Return Me.recordContextField
        End Get
        Set
            Me.recordContextField = value
            Me.RaisePropertyChanged("RecordContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AttributeContext() As CustomEventManager.BBDorveTecWebSvc.AttributeContext
        Get
            Return Me.attributeContextField
        End Get
        Set
            Me.attributeContextField = value
            Me.RaisePropertyChanged("AttributeContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Listeners attach here. The event is declared per instance and is not copied when properties
    ''' are copied to another object.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised on every assignment, even when the new value equals the old one: setting
    ''' SecurityFeatureID to its current Guid still notifies. RaiseEvent does nothing when no
    ''' handler is attached, so callers need no null check.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Record reference with two plain strings, RecordID and RecordType, both written as elements and
''' both omitted while they are Nothing.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private recordIDField As String
    
    Private recordTypeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RecordID() As String
        Get
            Return Me.recordIDField
        End Get
        Set
            Me.recordIDField = value
            Me.RaisePropertyChanged("RecordID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply holding the feed as one string. XmlSerializer escapes any markup inside FeedXml as text,
''' so a reader gets the XML back as a string and must parse it separately.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RSSGetFeedReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private feedXmlField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FeedXml() As String
        Get
            Return Me.feedXmlField
        End Get
        Set
            Me.feedXmlField = value
            Me.RaisePropertyChanged("FeedXml")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One located record on a map: its ID, a description, an address split into parts, coordinates and
''' a group. The twelve elements are written in Order 0 to 11.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class MapEntityResultRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private mappedRecordIDField As System.Guid
    
    Private descriptionField As String
    
    Private addressIDField As System.Guid
    
    Private addressBlockField As String
    
    Private cityField As String
    
    Private stateField As String
    
    Private postCodeField As String
    
    Private countryField As String
    
    ''' <summary>
    ''' Decimal cannot be Nothing, so a row without coordinates still serializes Latitude and
    ''' Longitude, each as 0.
    ''' </summary>
    Private latitudeField As Decimal
    
    Private longitudeField As Decimal
    
    Private groupNameField As String
    
    Private groupIDField As System.Guid
    
    ''' <summary>
    ''' Order drives element position, not declaration position. To move an element in the XML,
    ''' renumber Order and keep each number unique within the class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MappedRecordID() As System.Guid
        Get
            Return Me.mappedRecordIDField
        End Get
        Set
            Me.mappedRecordIDField = value
            Me.RaisePropertyChanged("MappedRecordID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AddressID() As System.Guid
        Get
            Return Me.addressIDField
        End Get
        Set
            Me.addressIDField = value
            Me.RaisePropertyChanged("AddressID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property AddressBlock() As String
        Get
            Return Me.addressBlockField
        End Get
        Set
            Me.addressBlockField = value
            Me.RaisePropertyChanged("AddressBlock")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
            Me.RaisePropertyChanged("City")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property PostCode() As String
        Get
            Return Me.postCodeField
        End Get
        Set
            Me.postCodeField = value
            Me.RaisePropertyChanged("PostCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
            Me.RaisePropertyChanged("Country")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property Latitude() As Decimal
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
            Me.RaisePropertyChanged("Latitude")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property Longitude() As Decimal
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
            Me.RaisePropertyChanged("Longitude")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property GroupName() As String
        Get
            Return Me.groupNameField
        End Get
        Set
            Me.groupNameField = value
            Me.RaisePropertyChanged("GroupName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property GroupID() As System.Guid
        Get
            Return Me.groupIDField
        End Get
        Set
            Me.groupIDField = value
            Me.RaisePropertyChanged("GroupID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Fires for each of the twelve setters, so filling one row raises twelve notifications. Code
    ''' that fills many rows in bulk can attach handlers afterwards to avoid them.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply wrapping the rows of a map load. Its only content is the Rows array.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class MapEntityLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private rowsField() As MapEntityResultRow
    
    ''' <summary>
    ''' Each row is written as an element named "r" inside the Rows wrapper, for example Rows
    ''' containing three r elements for three rows. IsNullable false means a Nothing entry in the
    ''' array is skipped rather than written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Rows() As MapEntityResultRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply for a KPI lookup, sent as two XML attributes on one element instead of child elements, so
''' there is no Order here.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiGetValueReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' KpiValue is a Decimal and reads as 0 whenever it is absent. This flag is the only field that
    ''' can tell "no value" apart from a real zero: HasValue False with KpiValue 0 means no value,
    ''' while True with 0 means the KPI is zero.
    ''' </summary>
    Private hasValueField As Boolean
    
    Private kpiValueField As Decimal
    
    ''' <summary>
    ''' Both members are attributes, so a reply reads as one element carrying HasValue and KpiValue,
    ''' with both always written because neither has a DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasValue() As Boolean
        Get
            Return Me.hasValueField
        End Get
        Set
            Me.hasValueField = value
            Me.RaisePropertyChanged("HasValue")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiValue() As Decimal
        Get
            Return Me.kpiValueField
        End Get
        Set
            Me.kpiValueField = value
            Me.RaisePropertyChanged("KpiValue")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiGetDynamicGoalValueReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Decimal goal written as an XML attribute. It is always present, and an unset goal serializes
    ''' as 0.
    ''' </summary>
    Private goalValueField As Decimal
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalValue() As Decimal
        Get
            Return Me.goalValueField
        End Get
        Set
            Me.goalValueField = value
            Me.RaisePropertyChanged("GoalValue")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Metadata for loading a data list: the output definition and the parameter form as child
''' elements, plus a HasRSSFeed flag as an attribute.
''' </summary>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListLoadMetaData
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private outputDefinitionField As CustomEventManager.BBDorveTecWebSvc.DataListOutputType
    
    Private parameterDefinitionField As CustomEventManager.BBDorveTecWebSvc.FormMetaData
    
    ''' <summary>
    ''' Starts False to match DefaultValue(false), so the HasRSSFeed attribute appears only when it
    ''' is True, and a missing attribute reads back as False.
    ''' </summary>
    Private hasRSSFeedField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property OutputDefinition() As CustomEventManager.BBDorveTecWebSvc.DataListOutputType
        Get
            Return Me.outputDefinitionField
        End Get
        Set
            Me.outputDefinitionField = value
            Me.RaisePropertyChanged("OutputDefinition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParameterDefinition() As CustomEventManager.BBDorveTecWebSvc.FormMetaData
        Get
            Return Me.parameterDefinitionField
        End Get
        Set
            Me.parameterDefinitionField = value
            Me.RaisePropertyChanged("ParameterDefinition")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttribute members take no Order and do not count in the element sequence, so adding
    ''' further elements after ParameterDefinition starts from Order 2.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasRSSFeed() As Boolean
        Get
            Return Me.hasRSSFeedField
        End Get
        Set
            Me.hasRSSFeedField = value
            Me.RaisePropertyChanged("HasRSSFeed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
