Option Strict On
Option Explicit On

' Reply types of the service reference that no other of its files defines, with the fields part 011's
' proxy gives the same replies (same names, same XML).


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryBuildReportDefinitionReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the report definition as one string. Because the property is an XML attribute, the
    ''' serializer escapes characters such as &lt;, &amp; and quotes on write and restores them on
    ''' read, so any markup inside the value travels as attribute text, not as child elements.
    ''' </summary>
    Private reportDefinitionXMLField As String
    
    ''' <summary>
    ''' This string attribute has no initializer. While it is Nothing, the serializer leaves the
    ''' ReportDataSourceName attribute out, and a reply read without that attribute keeps this field
    ''' as Nothing. Callers therefore have to handle Nothing as well as an empty string.
    ''' </summary>
    Private reportDataSourceNameField As String
    
    ''' <summary>
    ''' The same rule applies as for the data source name. Nothing writes no
    ''' SystemDataSourceReference attribute, while an empty string writes the attribute with an
    ''' empty value, so the two cases stay distinct on the wire.
    ''' </summary>
    Private systemDataSourceReferenceField As String
    
    ''' <summary>
    ''' RaisePropertyChanged is the only thing that raises this event, and each setter calls it
    ''' after storing its value. Listeners receive the property name as the literal string passed by
    ''' the setter, so renaming a property means updating that string too, or bindings will refresh
    ''' the wrong member.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportDefinitionXML() As String
        Get
            ' Returns the stored string as it is; reading never raises PropertyChanged or changes
            ' state.
            Return Me.reportDefinitionXMLField
        End Get
        Set
            ' The field is written before the event fires, so a handler that reads
            ' ReportDefinitionXML inside its callback already sees the new value.
            Me.reportDefinitionXMLField = value
            ' Fires on every assignment, even when the same string is stored again, because there
            ' is no equality check. A handler that writes this property back would call itself
            ' again and again.
            Me.RaisePropertyChanged("ReportDefinitionXML")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportDataSourceName() As String
        Get
            Return Me.reportDataSourceNameField
        End Get
        Set
            ' Assigning Nothing is allowed and still raises the event; the next serialization then
            ' leaves the attribute out.
            Me.reportDataSourceNameField = value
            Me.RaisePropertyChanged("ReportDataSourceName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SystemDataSourceReference() As String
        Get
            Return Me.systemDataSourceReferenceField
        End Get
        Set
            Me.systemDataSourceReferenceField = value
            Me.RaisePropertyChanged("SystemDataSourceReference")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the shared raise point for the setters above. Because it is Protected, code
    ''' elsewhere in this partial class or in a derived class can also announce a change by name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' In VB, RaiseEvent with no subscribers does nothing, so no Nothing check is needed.
        ' Handlers run synchronously on the setter's thread, and an exception thrown by one
        ' propagates out of the setter after the field has already changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AdHocQueryDeleteReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The class has no fields or properties, so an instance serializes to an element with no
    ''' attributes and no children. No member of this class raises the event; it exists to meet the
    ''' INotifyPropertyChanged contract.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Nothing in this class calls it. A property added here can notify through it the same way the
    ''' data-carrying replies do.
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
Partial Public Class AdHocQueryGetDefinitionReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the first child element because of Order 0. When it is Nothing the element is
    ''' omitted, and a reply read without it keeps this field as Nothing.
    ''' </summary>
    Private adHocQueryField As AdHocQuery
    
    ''' <summary>
    ''' XmlElement on an array, with no XmlArray wrapper, writes each node as its own
    ''' AdHocQueryNodesUsed element right after AdHocQuery. Nothing and an empty array both produce
    ''' no such elements, so a reader cannot tell the two apart.
    ''' </summary>
    Private adHocQueryNodesUsedField() As QueryViewTreeNode
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AdHocQuery() As AdHocQuery
        Get
            ' Hands out the same AdHocQuery instance the reply holds. Changing that object's
            ' members does not raise this reply's PropertyChanged; only assigning a new object
            ' through the setter does.
            Return Me.adHocQueryField
        End Get
        Set
            ' Replacing the reference raises one notification; the object that was stored before
            ' is left as it was.
            Me.adHocQueryField = value
            Me.RaisePropertyChanged("AdHocQuery")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AdHocQueryNodesUsed() As QueryViewTreeNode()
        Get
            ' Returns the array itself, not a copy. Writing arr(i) through it changes the reply
            ' without any notification; listeners hear about the array only when the whole
            ' property is reassigned.
            Return Me.adHocQueryNodesUsedField
        End Get
        Set
            Me.adHocQueryNodesUsedField = value
            Me.RaisePropertyChanged("AdHocQueryNodesUsed")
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
Partial Public Class GlobalChangeSupportsWebUIReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Boolean attribute with no DefaultValue. It is written as "true" or "false" each time the
    ''' reply is serialized, unless a WebUIEnabledSpecified or ShouldSerializeWebUIEnabled member
    ''' exists. When the attribute is missing on read, the field keeps False.
    ''' </summary>
    Private webUIEnabledField As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebUIEnabled() As Boolean
        Get
            Return Me.webUIEnabledField
        End Get
        Set
            ' Any Boolean is stored as given, and the event fires even when the value did not
            ' change.
            Me.webUIEnabledField = value
            Me.RaisePropertyChanged("WebUIEnabled")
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
Partial Public Class IDMapReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A string attribute. Nothing writes no TargetID attribute, "" writes an empty one, and a
    ''' reply read without it keeps this field as Nothing.
    ''' </summary>
    Private targetIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TargetID() As String
        Get
            Return Me.targetIDField
        End Get
        Set
            ' The setter stores the string unchanged, with no trimming or validation, before
            ' notifying.
            Me.targetIDField = value
            Me.RaisePropertyChanged("TargetID")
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
Partial Public Class InstalledProductCountReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as decimal digits in the ProductsInstalled attribute; a count of 3 becomes
    ''' ProductsInstalled="3". On read, text that is not a valid Int32, such as "3.5" or a number
    ''' above 2147483647, makes the serializer throw an InvalidOperationException instead of storing
    ''' a value.
    ''' </summary>
    Private productsInstalledField As Integer
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ProductsInstalled() As Integer
        Get
            Return Me.productsInstalledField
        End Get
        Set
            ' Any Integer is accepted, including negative ones; nothing here checks the range
            ' before storing and notifying.
            Me.productsInstalledField = value
            Me.RaisePropertyChanged("ProductsInstalled")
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
Partial Public Class KpiDashboardGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlArray plus XmlArrayItem("p") writes one wrapper Pages element holding a p element for
    ''' each page. Nothing writes no Pages element, while an empty array writes an empty Pages
    ''' element. Items under any name other than p are ignored on read, so the item name has to
    ''' match the incoming XML.
    ''' </summary>
    Private pagesField() As KpiDashboardPage
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("p")>  _
    Public Property Pages() As KpiDashboardPage()
        Get
            Return Me.pagesField
        End Get
        Set
            ' Replacing the array raises one Pages notification; changing entries inside it raises
            ' none.
            Me.pagesField = value
            Me.RaisePropertyChanged("Pages")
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
Partial Public Class KpiDashboardSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declares only the notification members. A property added here would follow the same pattern
    ''' as the other replies: a backing field, and a setter that stores the value and then calls
    ''' RaisePropertyChanged with the property's name.
    ''' </summary>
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
Partial Public Class KpiGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The initializer and DefaultValue("") agree, which matters. The serializer omits the
    ''' Description element when the value equals "", and a reply without it reads back as "" from
    ''' this initializer. If the initializer were Nothing instead, a written "" would drop the
    ''' element and come back as Nothing.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' The second element, after Description (Order 1). Any further element property added to this
    ''' class also needs an Order, because the serializer refuses a type in which some elements set
    ''' Order and others do not. Attributes are not affected by this rule.
    ''' </summary>
    Private formDefinitionField As KpiFormDefinition
    
    ''' <summary>
    ''' Has no initializer and no DefaultValue, so it stays Nothing until set, and the Name
    ''' attribute is written only once a string has been stored.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' An enum attribute, written by member name rather than by number; the field starts at the
    ''' enum's zero value. An incoming name that matches no member, or a numeric value with no
    ''' member name on write, makes the serializer throw.
    ''' </summary>
    Private goalTypeField As KpiGoalType
    
    ''' <summary>
    ''' The "" initializer matches DefaultValue(""), so ContextRecordType is written only for a
    ''' non-empty value. Storing Nothing also writes no attribute, so a Nothing on the sending side
    ''' reads back as "".
    ''' </summary>
    Private contextRecordTypeField As String = ""
    
    ''' <summary>
    ''' Uses the same initializer and DefaultValue pair as ContextRecordType. A value of "id" is
    ''' written as ContextRecordIDParameter="id", while "" or Nothing writes nothing and reads back
    ''' as "".
    ''' </summary>
    Private contextRecordIDParameterField As String = ""
    
    ''' <summary>
    ''' The second enum attribute, under the same naming rule as GoalType. An incoming name the enum
    ''' lacks fails deserialization rather than falling back to the zero value.
    ''' </summary>
    Private goalRetrievalTypeField As KpiGoalRetrievalType
    
    ''' <summary>
    ''' The initializer and DefaultValue(0) are both 0. DecimalPlaces=2 is written as
    ''' DecimalPlaces="2", but 0 is left out and restored from this initializer on read. The two
    ''' zeros must stay equal, or an omitted attribute would read back as a different number.
    ''' </summary>
    Private decimalPlacesField As Integer = 0
    
    ''' <summary>
    ''' Written only when True. False equals DefaultValue(false), so it is omitted and then restored
    ''' as False by this initializer.
    ''' </summary>
    Private hasSiteFilterField As Boolean = false
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            ' Storing Nothing here writes no Description element, and the initializer turns it
            ' into "" on read.
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormDefinition() As KpiFormDefinition
        Get
            Return Me.formDefinitionField
        End Get
        Set
            Me.formDefinitionField = value
            Me.RaisePropertyChanged("FormDefinition")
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
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordIDParameter() As String
        Get
            Return Me.contextRecordIDParameterField
        End Get
        Set
            Me.contextRecordIDParameterField = value
            Me.RaisePropertyChanged("ContextRecordIDParameter")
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
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DecimalPlaces() As Integer
        Get
            Return Me.decimalPlacesField
        End Get
        Set
            ' Any Integer is stored, including negative values; nothing here limits the number of
            ' decimal places.
            Me.decimalPlacesField = value
            Me.RaisePropertyChanged("DecimalPlaces")
        End Set
    End Property
    
    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasSiteFilter() As Boolean
        Get
            Return Me.hasSiteFilterField
        End Get
        Set
            Me.hasSiteFilterField = value
            Me.RaisePropertyChanged("HasSiteFilter")
        End Set
    End Property
    
    ''' <summary>
    ''' Every setter in this class goes through here, so each of the nine properties notifies under
    ''' its own name. The names are plain strings and are not checked against the property list.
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
Partial Public Class KpiGetTreeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One RootFolder element carries the whole tree beneath it. Nothing writes no RootFolder
    ''' element, and the reply then carries no tree at all.
    ''' </summary>
    Private rootFolderField As KpiTreeFolder
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RootFolder() As KpiTreeFolder
        Get
            Return Me.rootFolderField
        End Get
        Set
            Me.rootFolderField = value
            Me.RaisePropertyChanged("RootFolder")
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
Partial Public Class ProductIsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Boolean attribute that is False until set. A missing Installed attribute on read also
    ''' leaves False, which a caller cannot tell apart from an explicit "false".
    ''' </summary>
    Private installedField As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Installed() As Boolean
        Get
            Return Me.installedField
        End Get
        Set
            Me.installedField = value
            Me.RaisePropertyChanged("Installed")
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
Partial Public Class ReportsGenerateReportModelReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Sent as element text rather than as an attribute (Order 0), so the model string sits inside
    ''' a ReportModel element, with markup characters escaped by the serializer.
    ''' </summary>
    Private reportModelField As String
    
    ''' <summary>
    ''' An attribute, so it is written on the reply element itself. Attributes take no Order, which
    ''' leaves ReportModel as the only member that sets the child sequence.
    ''' </summary>
    Private modelIDField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReportModel() As String
        Get
            Return Me.reportModelField
        End Get
        Set
            Me.reportModelField = value
            Me.RaisePropertyChanged("ReportModel")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ModelID() As String
        Get
            Return Me.modelIDField
        End Get
        Set
            Me.modelIDField = value
            Me.RaisePropertyChanged("ModelID")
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
Partial Public Class ReportsGetDataSourceReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only child element, holding one path string; Nothing omits it.
    ''' </summary>
    Private dataSourcePathField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataSourcePath() As String
        Get
            Return Me.dataSourcePathField
        End Get
        Set
            ' Any string is stored, including an empty one; nothing here checks that it forms a
            ' path.
            Me.dataSourcePathField = value
            Me.RaisePropertyChanged("DataSourcePath")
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
Partial Public Class ReportsGetReportParametersReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each ReportParameter becomes its own Parameters element, in array order, with no wrapper.
    ''' Three parameters give three sibling Parameters elements, and none gives no such element,
    ''' whether the array was Nothing or empty.
    ''' </summary>
    Private parametersField() As ReportParameter
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As ReportParameter()
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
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
Partial Public Class ReportsGetReportSpecByNameReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single ReportSpec child element. Nothing omits it, and a reply read without it keeps this
    ''' field as Nothing, so callers should check before use.
    ''' </summary>
    Private reportSpecField As ReportSpec
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReportSpec() As ReportSpec
        Get
            Return Me.reportSpecField
        End Get
        Set
            Me.reportSpecField = value
            Me.RaisePropertyChanged("ReportSpec")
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
Partial Public Class ReportsGetReportSpecReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The same ReportSpec element as in the by-name reply, here followed by Parameters (Order 1).
    ''' On the wire, ReportSpec always comes before Parameters.
    ''' </summary>
    Private reportSpecField As ReportSpec
    
    ''' <summary>
    ''' Unlike ReportsGetReportParametersReply, Parameters here is a single DataFormItem mapped to
    ''' one Parameters element, not an array. Code that moves values between the two replies has to
    ''' convert between these shapes.
    ''' </summary>
    Private parametersField As DataFormItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReportSpec() As ReportSpec
        Get
            Return Me.reportSpecField
        End Get
        Set
            Me.reportSpecField = value
            Me.RaisePropertyChanged("ReportSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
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
Partial Public Class ReportsGetURLsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both URLs travel as plain string elements, with WebServiceURL first (Order 0). Nothing here
    ''' parses them, so a malformed value only shows up where it is used.
    ''' </summary>
    Private webServiceURLField As String
    
    ''' <summary>
    ''' The second element (Order 1). While it is Nothing it is omitted, leaving WebServiceURL as
    ''' the only child.
    ''' </summary>
    Private renderingEngineURLField As String
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property WebServiceURL() As String
        Get
            Return Me.webServiceURLField
        End Get
        Set
            Me.webServiceURLField = value
            Me.RaisePropertyChanged("WebServiceURL")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RenderingEngineURL() As String
        Get
            Return Me.renderingEngineURLField
        End Get
        Set
            Me.renderingEngineURLField = value
            Me.RaisePropertyChanged("RenderingEngineURL")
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
Partial Public Class ReportsPublishServerReportToCatalogReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Guid written as an attribute in its standard hyphenated text form; text that is not a
    ''' valid Guid makes deserialization throw. As a value type the field has no Nothing state, and
    ''' a missing attribute on read leaves it at the Guid default.
    ''' </summary>
    Private specIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SpecID() As System.Guid
        Get
            Return Me.specIDField
        End Get
        Set
            Me.specIDField = value
            Me.RaisePropertyChanged("SpecID")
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
Partial Public Class ReportsSaveLinkedReportReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An empty reply. Serializing it writes a bare element, and any attributes or children
    ''' arriving in its place are skipped on read, since the serializer ignores unknown nodes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Has no callers in this class; a handler attached to the event receives nothing from it.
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
Partial Public Class SearchListFormSupportsWebUIReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has the same single-attribute shape as GlobalChangeSupportsWebUIReply: "true" or "false",
    ''' and False until set or when the attribute is absent.
    ''' </summary>
    Private webUIEnabledField As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
Partial Public Class ShellSettingsSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Carries nothing back. PropertyChanged can be subscribed to, but no member here raises it.
    ''' </summary>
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
Partial Public Class UnlockModuleReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no data members, so its XML form is an element with no content.
    ''' </summary>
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
Partial Public Class UpdateProductsListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An empty reply like the other save and update replies; only the element itself reaches the
    ''' caller.
    ''' </summary>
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
Partial Public Class UserDataFormSettingsGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private parametersField As DataFormItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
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
Partial Public Class UserDataFormSettingsUpdateReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no properties. Unlike UserDataFormSettingsGetReply, it returns no Parameters element.
    ''' </summary>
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
Partial Public Class UserDataListSettingsGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single DataFormItem element under the name Parameters, the same shape as the form settings
    ''' reply. Nothing omits it.
    ''' </summary>
    Private parametersField As DataFormItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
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
Partial Public Class UserFavoritesSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds no data; the event and raise method exist only to satisfy the interface.
    ''' </summary>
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
Partial Public Class UserHomePageSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An empty reply; it serializes to an element with no attributes or children.
    ''' </summary>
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
Partial Public Class UserMultiPageHistoryGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlArrayItem "h" with IsNullable False skips a Nothing entry on write instead of writing a
    ''' nil element. An array of three with a Nothing in the middle writes two h elements and reads
    ''' back as a two-item array, so positions shift.
    ''' </summary>
    Private historyField() As MultiPageHistory
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("h", IsNullable:=False)>  _
    Public Property History() As MultiPageHistory()
        Get
            Return Me.historyField
        End Get
        Set
            ' Reassigning History raises one notification. Setting an entry to Nothing in place
            ' raises none, and that entry is dropped at the next write.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPageHistoryGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The same wrapper shape with item name f. The History wrapper is written empty for an empty
    ''' array and left out for Nothing, and Nothing entries are skipped.
    ''' </summary>
    Private historyField() As UserPageHistoryItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=False)>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPageHistoryUpdateReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Matches the Get reply's History shape exactly, including the item name f, so the same array
    ''' type moves between the two replies without changing its XML form.
    ''' </summary>
    Private historyField() As UserPageHistoryItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=False)>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UserPrimarySiteGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Guid, written here as an element (Order 0) rather than as an attribute like SpecID. It
    ''' uses the same text form and fails the same way on invalid text.
    ''' </summary>
    Private siteIDField As System.Guid
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SiteID() As System.Guid
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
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
Partial Public Class UserSearchListTaskHistoryGetListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An XmlElement array without a wrapper: each item is an Items element, written in array
    ''' order. An empty array and Nothing look the same on the wire.
    ''' </summary>
    Private itemsField() As UserSearchListTaskHistoryItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Items() As UserSearchListTaskHistoryItem()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            Me.RaisePropertyChanged("Items")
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
Partial Public Class UserSearchListTaskHistoryGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single DataFormItem element named Parameters, the same shape as the form and list settings
    ''' replies.
    ''' </summary>
    Private parametersField As DataFormItem
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers receive this reply as the sender, so one handler can serve several reply instances
    ''' and tell them apart by sender.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
