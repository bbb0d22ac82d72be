' Defines the XML data shapes for KPI instances and for the replies of KPI service calls. A
' KpiInstance holds a goal, an array of milestones, site and parameter form items, history options
' and audit fields, while each reply class wraps an instance, a list of rows, an ID or a goal
' value. Every class keeps each value in a private backing field, and every setter calls its own
' RaisePropertyChanged, so bound listeners hear of each assignment. XmlSerializer reads the
' attributes to shape the XML: XmlAttribute members become attributes, Order fixes the sequence of
' elements, and DefaultValue lets zero or empty members be left out and then restored from field
' initializers.
Option Strict On
Option Explicit On



''' <summary>
''' A dated point in a KPI instance's milestone list. Every member is an XML attribute, so a
''' milestone serializes as one element with attributes and no child content. It uses the same type
''' namespace as KpiInstanceGoal and KpiInstance, not the service namespace of the reply classes
''' below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Class KpiInstanceMilestone
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Date is a value type with no DefaultValue, so AsOfDate is always written. If it is never
    ''' set, it goes out as the Date default, midnight on the first day of year 1.
    ''' </summary>
    Private asOfDateField As Date
    
    ''' <summary>
    ''' Value has no DefaultValue, unlike the four band fields below, so a milestone value of zero
    ''' is still written as an attribute.
    ''' </summary>
    Private valueField As Decimal
    
    ''' <summary>
    ''' Each band field starts at 0D to match its DefaultValue of "0". When the serializer drops an
    ''' attribute because it equals zero, reading it back leaves the initializer's zero in place, so
    ''' the round trip holds. For example, UpwardLowValue 0 is not written and reads back as 0,
    ''' while 12.5 is written and reads back as 12.5.
    ''' </summary>
    Private upwardLowValueField As Decimal = 0D
    
    Private upwardMidValueField As Decimal = 0D
    
    Private downwardMidValueField As Decimal = 0D
    
    Private downwardHighValueField As Decimal = 0D
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AsOfDate() As Date
        Get
            Return Me.asOfDateField
        End Get
        Set
            ' The field is stored before the event fires, so a handler that reads AsOfDate sees
            ' the new date. The event fires on every assignment, even one that repeats the current
            ' value.
            Me.asOfDateField = value
            Me.RaisePropertyChanged("AsOfDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Value() As Decimal
        Get
            Return Me.valueField
        End Get
        Set
            ' Value is reported under the literal "Value". Each literal must match its property
            ' name exactly, or a binding listening for that property never updates.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property UpwardLowValue() As Decimal
        Get
            Return Me.upwardLowValueField
        End Get
        Set
            ' All four band setters follow the same rule: store first, then raise. Deserialization
            ' also goes through these setters, so listeners attached before a read would fire once
            ' for each attribute present.
            Me.upwardLowValueField = value
            Me.RaisePropertyChanged("UpwardLowValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property UpwardMidValue() As Decimal
        Get
            Return Me.upwardMidValueField
        End Get
        Set
            Me.upwardMidValueField = value
            Me.RaisePropertyChanged("UpwardMidValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0"),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DownwardMidValue() As Decimal
        Get
            Return Me.downwardMidValueField
        End Get
        Set
            Me.downwardMidValueField = value
            Me.RaisePropertyChanged("DownwardMidValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property DownwardHighValue() As Decimal
        Get
            Return Me.downwardHighValueField
        End Get
        Set
            Me.downwardHighValueField = value
            Me.RaisePropertyChanged("DownwardHighValue")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the one event that backs INotifyPropertyChanged. Every setter in the class reaches
    ''' it only through RaisePropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a derived class can signal its own members through the same path. If a property
    ''' is renamed, the string passed in from its setter must be renamed with it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' VB's RaiseEvent does nothing when no handler is attached, so setting properties on an
        ' unbound instance costs only the allocation of the event args.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Class KpiInstanceGoal
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' IndicatorType is the goal's only child element, with Order 0. Every other member of
    ''' KpiInstanceGoal is an attribute, so that one Order value meets the serializer's rule that
    ''' all element members carry an Order once any does.
    ''' </summary>
    Private indicatorTypeField As KpiGoalIndicatorType
    
    ''' <summary>
    ''' The three enum attributes have no DefaultValue, so each is always written. Unless it is set,
    ''' each holds its enum's zero value. XmlSerializer writes enum members by name, so renaming a
    ''' member changes the XML.
    ''' </summary>
    Private goalTypeField As KpiGoalType
    
    Private goalRetrievalTypeField As KpiGoalRetrievalType
    
    Private goalAimTypeField As KpiGoalAimType
    
    ''' <summary>
    ''' These band initializers of 0D pair with DefaultValue "0" in the same way as on
    ''' KpiInstanceMilestone. A goal whose bands are all zero therefore writes only the type
    ''' attributes, the IndicatorType element and Value.
    ''' </summary>
    Private upwardLowValueField As Decimal = 0D
    
    Private upwardMidValueField As Decimal = 0D
    
    ''' <summary>
    ''' Value sits among the band fields but has no DefaultValue, so it is always emitted. The order
    ''' of XML attributes carries no meaning, so where this field sits does not affect parsing.
    ''' </summary>
    Private valueField As Decimal
    
    Private downwardMidValueField As Decimal = 0D
    
    Private downwardHighValueField As Decimal = 0D
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IndicatorType() As KpiGoalIndicatorType
        Get
            Return Me.indicatorTypeField
        End Get
        Set
            ' The goal setters store, then notify, like the milestone setters. A change made here
            ' is reported only to listeners on this goal object, not to the KpiInstance that holds
            ' it.
            Me.indicatorTypeField = value
            Me.RaisePropertyChanged("IndicatorType")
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalRetrievalType() As KpiGoalRetrievalType
        Get
            Return Me.goalRetrievalTypeField
        End Get
        Set
            Me.goalRetrievalTypeField = value
            Me.RaisePropertyChanged("GoalRetrievalType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalAimType() As KpiGoalAimType
        Get
            Return Me.goalAimTypeField
        End Get
        Set
            Me.goalAimTypeField = value
            Me.RaisePropertyChanged("GoalAimType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property UpwardLowValue() As Decimal
        Get
            Return Me.upwardLowValueField
        End Get
        Set
            Me.upwardLowValueField = value
            Me.RaisePropertyChanged("UpwardLowValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property UpwardMidValue() As Decimal
        Get
            Return Me.upwardMidValueField
        End Get
        Set
            Me.upwardMidValueField = value
            Me.RaisePropertyChanged("UpwardMidValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Value() As Decimal
        Get
            Return Me.valueField
        End Get
        Set
            ' The goal's Value is reported under the same name, "Value", that a milestone uses. A
            ' handler shared by both types must check the sender to tell them apart.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property DownwardMidValue() As Decimal
        Get
            Return Me.downwardMidValueField
        End Get
        Set
            Me.downwardMidValueField = value
            Me.RaisePropertyChanged("DownwardMidValue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Decimal), "0")>  _
    Public Property DownwardHighValue() As Decimal
        Get
            Return Me.downwardHighValueField
        End Get
        Set
            Me.downwardHighValueField = value
            Me.RaisePropertyChanged("DownwardHighValue")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same notification path as on KpiInstanceMilestone: each setter above passes its own property
    ''' name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Public Class KpiInstance
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Orders 0 to 12 fix the sequence of child elements. XmlSerializer requires every element
    ''' member to carry an Order once one does, so a new element member needs its own number in the
    ''' sequence. Description is element 0. A null description is left out, not written as an empty
    ''' element.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' The goal nests as a child element with its own type namespace. If it is left null, no Goal
    ''' element is written, and a read without one leaves it null.
    ''' </summary>
    Private goalField As KpiInstanceGoal
    
    ''' <summary>
    ''' Because of XmlArray, milestones go inside a Milestones wrapper with one child per entry. A
    ''' null array drops the wrapper, while an empty array writes an empty wrapper.
    ''' </summary>
    Private milestonesField() As KpiInstanceMilestone
    
    ''' <summary>
    ''' Booleans are value types without a DefaultValue, so this element is always written,
    ''' including false.
    ''' </summary>
    Private siteFilterEnabledForInstanceField As Boolean
    
    ''' <summary>
    ''' The value type lives in the bb_dorvetec_dataforms namespace, not bb_dorvetec_kpi. The element
    ''' itself is matched under the parent's bb_dorvetec_kpi namespace.
    ''' </summary>
    Private sitesSelectedField As [DataFormItemArrayValue]
    
    ''' <summary>
    ''' Parameters is a single form item element, unlike SitesSelected, which wraps an array of
    ''' items.
    ''' </summary>
    Private parametersField As [DataFormItem]
    
    ''' <summary>
    ''' History options nest as a child element. When the value is null, the element is left out.
    ''' </summary>
    Private historyOptionsField As KpiInstanceHistoryOptions
    
    ''' <summary>
    ''' ContextRecordID is kept as a string, not a Guid, so its text is carried through as it
    ''' stands, with no Guid parsing on read.
    ''' </summary>
    Private contextRecordIDField As String
    
    ''' <summary>
    ''' DateAdded and DateChanged are Date elements with no default, so both are always written.
    ''' When unset, each holds the Date minimum.
    ''' </summary>
    Private dateAddedField As Date
    
    Private dateChangedField As Date
    
    ''' <summary>
    ''' Both user names start as "" and carry DefaultValue "", so an empty name is not written. A
    ''' null name is also left out, and on read the missing element leaves the initializer's "", so
    ''' null becomes "" after a round trip.
    ''' </summary>
    Private addedByUserNameField As String = ""
    
    Private changedByUserNameField As String = ""
    
    ''' <summary>
    ''' UseTimePrecision is written only when true. A missing element reads back as the
    ''' initializer's false.
    ''' </summary>
    Private useTimePrecisionField As Boolean = false
    
    ''' <summary>
    ''' The three Guid fields are attributes and are always written, since a Guid cannot be null.
    ''' When unset, each goes out as Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    Private kpiCatalogIDField As System.Guid
    
    ''' <summary>
    ''' Name is an attribute, and a null name is left out. Unlike the user names, it has no
    ''' initializer, so a missing attribute reads back as Nothing.
    ''' </summary>
    Private nameField As String
    
    Private statusChangedAlertIdField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Goal() As KpiInstanceGoal
        Get
            Return Me.goalField
        End Get
        Set
            Me.goalField = value
            Me.RaisePropertyChanged("Goal")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property Milestones() As KpiInstanceMilestone()
        Get
            Return Me.milestonesField
        End Get
        Set
            ' Only replacing the whole array raises Milestones. Changing an entry in place, or a
            ' milestone's own property, is not reported through this instance.
            Me.milestonesField = value
            Me.RaisePropertyChanged("Milestones")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SiteFilterEnabledForInstance() As Boolean
        Get
            Return Me.siteFilterEnabledForInstanceField
        End Get
        Set
            Me.siteFilterEnabledForInstanceField = value
            Me.RaisePropertyChanged("SiteFilterEnabledForInstance")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SitesSelected() As [DataFormItemArrayValue]
        Get
            Return Me.sitesSelectedField
        End Get
        Set
            ' Swapping the SitesSelected wrapper raises this event. Replacing its Items array
            ' raises only the wrapper's own PropertyChanged.
            Me.sitesSelectedField = value
            Me.RaisePropertyChanged("SitesSelected")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Parameters() As [DataFormItem]
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property HistoryOptions() As KpiInstanceHistoryOptions
        Get
            Return Me.historyOptionsField
        End Get
        Set
            Me.historyOptionsField = value
            Me.RaisePropertyChanged("HistoryOptions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property DateAdded() As Date
        Get
            Return Me.dateAddedField
        End Get
        Set
            ' Each audit field raises its own notice. A caller that stamps DateChanged and
            ' ChangedByUserName together sends two separate events, one for each setter.
            Me.dateAddedField = value
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property DateChanged() As Date
        Get
            Return Me.dateChangedField
        End Get
        Set
            Me.dateChangedField = value
            Me.RaisePropertyChanged("DateChanged")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property AddedByUserName() As String
        Get
            Return Me.addedByUserNameField
        End Get
        Set
            Me.addedByUserNameField = value
            Me.RaisePropertyChanged("AddedByUserName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property ChangedByUserName() As String
        Get
            Return Me.changedByUserNameField
        End Get
        Set
            Me.changedByUserNameField = value
            Me.RaisePropertyChanged("ChangedByUserName")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property UseTimePrecision() As Boolean
        Get
            Return Me.useTimePrecisionField
        End Get
        Set
            Me.useTimePrecisionField = value
            Me.RaisePropertyChanged("UseTimePrecision")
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiCatalogID() As System.Guid
        Get
            Return Me.kpiCatalogIDField
        End Get
        Set
            Me.kpiCatalogIDField = value
            Me.RaisePropertyChanged("KpiCatalogID")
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
    Public Property StatusChangedAlertId() As System.Guid
        Get
            Return Me.statusChangedAlertIdField
        End Get
        Set
            Me.statusChangedAlertIdField = value
            Me.RaisePropertyChanged("StatusChangedAlertId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same store-then-notify path as on the goal and milestone classes. Each setter above passes
    ''' its own property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_dataforms")>  _
Public Class [DataFormItemArrayValue]
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps an array of form items so it can serve as one element value. With XmlArray, the
    ''' entries go under an Items wrapper; a null array drops the wrapper and an empty one writes it
    ''' empty.
    ''' </summary>
    Private itemsField() As [DataFormItem]
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Items() As [DataFormItem]()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
Public Class KpiInstanceGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The reply carries one KpiInstance as its single element. The element name sits in the
    ''' service namespace, while the instance's own members follow the namespace declared on
    ''' KpiInstance.
    ''' </summary>
    Private kpiInstanceField As KpiInstance
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property KpiInstance() As KpiInstance
        Get
            Return Me.kpiInstanceField
        End Get
        Set
            Me.kpiInstanceField = value
            Me.RaisePropertyChanged("KpiInstance")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
Public Class KpiInstanceListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Description starts as "" with DefaultValue "", so list rows without a description omit the
    ''' element, and reading one back yields "", not Nothing.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' ID and Name are attributes on each row. ID is always written, and Name is left out when
    ''' null.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiInstanceGetListByKpiCatalogIDReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Because of XmlArrayItem "r", each row is written as an element named r inside a Rows
    ''' wrapper, not under the class name. For example, two rows produce a Rows element with two r
    ''' children, each carrying ID and Name attributes and possibly a Description child.
    ''' </summary>
    Private rowsField() As KpiInstanceListOutputRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property Rows() As KpiInstanceListOutputRow()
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiInstanceGetIDByNameReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reply holds only a Guid attribute, which is always written. When it is unset, it is
    ''' Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiInstanceGetDynamicGoalValueReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' GoalValue has no DefaultValue, so it is always written as an attribute, zero included.
    ''' </summary>
    Private goalValueField As Decimal
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiInstanceDeleteReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    '''<remarks/>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The delete reply has no data members, so it serializes as an empty element. Nothing in the
    ''' class ever calls RaisePropertyChanged; it is kept for the same shape as the other reply
    ''' classes.
    ''' </summary>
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
Public Class KpiTreeNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A tree node has the same description, ID and name layout as a list row, plus a goal type
    ''' attribute. It declares no collection of child nodes. Description is dropped when empty and
    ''' reads back as "".
    ''' </summary>
    Private descriptionField As String = ""
    
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' The goal type is an enum attribute with no DefaultValue, so it is always written by name,
    ''' and a node that is never set carries the enum's zero member.
    ''' </summary>
    Private goalTypeField As KpiGoalType
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same notification path as every other class here. Each setter passes the exact name of its
    ''' property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
