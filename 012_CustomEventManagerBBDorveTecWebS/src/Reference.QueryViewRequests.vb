' Holds the request messages that a client fills in for the web service, covering query views,
' page definitions, notifications, merge tasks, KPIs and dashboards, product licensing and ID
' mapping. Each class derives from ServiceRequest, and the members shown here only hold data.
' XmlSerializer writes each request in the shared service namespace. Members marked XmlAttribute
' become attributes on the request element, and members marked XmlElement or XmlArray become child
' elements in ascending Order. Every setter stores the value in its private backing field and then
' calls the inherited RaisePropertyChanged with the property's own name. Where a Boolean or String
' field has an initializer, it also has a matching DefaultValue, so a value that is never touched
' is left out of the XML.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class QueryViewGetTreeNodeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Written as the first child element. A Nothing value leaves the element out entirely, because
    ''' XmlSerializer skips null reference members that are not marked nullable.
    ''' </summary>
    Private fullViewPathField As String
    
    ''' <summary>
    ''' This is the second element, after FullViewPath. Once any member of a class has an Order,
    ''' XmlSerializer requires an explicit Order on every element member of that class, so a new
    ''' element property here would need Order:=2.
    ''' </summary>
    Private displayPathField As String
    
    ''' <summary>
    ''' The initializer must stay in step with the DefaultValue(False) on ReportModelViewsOnly.
    ''' XmlSerializer leaves the attribute out only when the value equals the DefaultValue, and when
    ''' it reads a message without the attribute, the field keeps this initializer.
    ''' </summary>
    Private reportModelViewsOnlyField As Boolean = false
    
    ''' <summary>
    ''' Follows the same pairing as ReportModelViewsOnly: it starts False and is omitted while it
    ''' stays False.
    ''' </summary>
    Private loadExportDefinitionViewsField As Boolean = false
    
    ''' <summary>
    ''' XmlSerializer writes elements in ascending Order, so FullViewPath always comes before
    ''' DisplayPath inside the request element, whatever order they are assigned in.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FullViewPath() As String
        Get
            Return Me.fullViewPathField
        End Get
        Set
            ' The field is assigned before RaisePropertyChanged runs, so anything that reads the
            ' property during that call already sees the new value.
            Me.fullViewPathField = value
            ' The literal must match the property name exactly. If the property is renamed and
            ' this string is not, the notification will name a property that does not exist.
            Me.RaisePropertyChanged("FullViewPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    ''' <summary>
    ''' This is an attribute with DefaultValue(False). It is written as ReportModelViewsOnly="true"
    ''' only after it is set to True, and a False value produces no attribute at all.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReportModelViewsOnly() As Boolean
        Get
            Return Me.reportModelViewsOnlyField
        End Get
        Set
            Me.reportModelViewsOnlyField = value
            Me.RaisePropertyChanged("ReportModelViewsOnly")
        End Set
    End Property
    
    ''' <summary>
    ''' Example: with ReportModelViewsOnly set to True and this property left False, the request
    ''' element carries only the ReportModelViewsOnly attribute, next to the two path elements.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property LoadExportDefinitionViews() As Boolean
        Get
            Return Me.loadExportDefinitionViewsField
        End Get
        Set
            Me.loadExportDefinitionViewsField = value
            Me.RaisePropertyChanged("LoadExportDefinitionViews")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class QueryViewGetTreeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This Guid attribute has no DefaultValue, so XmlSerializer always writes it, even if ID was
    ''' never assigned; the receiver gets the unassigned Guid value rather than a missing attribute.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' The same two flags and defaults as in QueryViewGetTreeNodeRequest, so a tree request and a
    ''' tree node request built with the same flag values produce matching attributes.
    ''' </summary>
    Private reportModelViewsOnlyField As Boolean = false
    
    Private loadExportDefinitionViewsField As Boolean = false
    
    ''' <summary>
    ''' Because ID is an attribute, it sits on the request's start tag, and this class needs no
    ''' Order values: none of its members are elements.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReportModelViewsOnly() As Boolean
        Get
            Return Me.reportModelViewsOnlyField
        End Get
        Set
            Me.reportModelViewsOnlyField = value
            Me.RaisePropertyChanged("ReportModelViewsOnly")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property LoadExportDefinitionViews() As Boolean
        Get
            Return Me.loadExportDefinitionViewsField
        End Get
        Set
            Me.loadExportDefinitionViewsField = value
            Me.RaisePropertyChanged("LoadExportDefinitionViews")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class QueryViewGetRootListRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This request carries only the two filter flags. If both stay False, the request element is
    ''' written with no attributes or children from this class.
    ''' </summary>
    Private reportModelViewsOnlyField As Boolean = false
    
    Private loadExportDefinitionViewsField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReportModelViewsOnly() As Boolean
        Get
            Return Me.reportModelViewsOnlyField
        End Get
        Set
            Me.reportModelViewsOnlyField = value
            Me.RaisePropertyChanged("ReportModelViewsOnly")
        End Set
    End Property
    
    ''' <summary>
    ''' It starts False and is written only when True, so setting it back to False removes the
    ''' attribute again.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property LoadExportDefinitionViews() As Boolean
        Get
            Return Me.loadExportDefinitionViewsField
        End Get
        Set
            Me.loadExportDefinitionViewsField = value
            Me.RaisePropertyChanged("LoadExportDefinitionViews")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class QueryViewGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This request has a single Guid ID.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Unlike the ID of QueryViewGetTreeRequest, this ID travels as a child element, not an
    ''' attribute. Switching between the two changes the XML shape that the service must accept.
    ''' </summary>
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class QueryViewGetLookUpValuesRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The four members below are all child elements, written in the order QueryViewID, ObjectName,
    ''' ColumnName, ParameterName.
    ''' </summary>
    Private queryViewIDField As System.Guid
    
    ''' <summary>
    ''' The initializer equals the DefaultValue on ObjectName, so an untouched ObjectName is left
    ''' out of the XML. ColumnName and ParameterName have no initializer, so they stay Nothing and
    ''' are omitted only while unset.
    ''' </summary>
    Private objectNameField As String = ""
    
    Private columnNameField As String
    
    Private parameterNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    ''' <summary>
    ''' If ObjectName is omitted, it simply drops out of the sequence; ColumnName and ParameterName
    ''' keep Orders 2 and 3 and are still written after QueryViewID.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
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
    
    ''' <summary>
    ''' A Nothing ColumnName produces no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the last element in the sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ParameterName() As String
        Get
            Return Me.parameterNameField
        End Get
        Set
            Me.parameterNameField = value
            Me.RaisePropertyChanged("ParameterName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class PageDefinitionGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' PageID and PageName are both attributes. PageID, being a Guid, is always written, while
    ''' PageName is written only when it is not Nothing.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private pageNameField As String
    
    ''' <summary>
    ''' Although it holds an identifier, this is declared as a String, so it is omitted while
    ''' Nothing. This differs from the Guid PageID, which is always present.
    ''' </summary>
    Private contextRecordIDField As String
    
    ''' <summary>
    ''' The four Boolean flags below all start False, and each has DefaultValue(False). Example:
    ''' with GetPageHistory and IsWebShell set to True, the element gains exactly those two
    ''' attributes, both "true".
    ''' </summary>
    Private getPageHistoryField As Boolean = false
    
    Private returnNotificationsField As Boolean = false
    
    Private getFormWebUIEnabledInfoField As Boolean = false
    
    Private isWebShellField As Boolean = false
    
    ''' <summary>
    ''' The attribute is written even when PageID is unassigned, because no DefaultValue tells
    ''' XmlSerializer to skip it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageName() As String
        Get
            Return Me.pageNameField
        End Get
        Set
            Me.pageNameField = value
            Me.RaisePropertyChanged("PageName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted while False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property GetPageHistory() As Boolean
        Get
            Return Me.getPageHistoryField
        End Get
        Set
            Me.getPageHistoryField = value
            Me.RaisePropertyChanged("GetPageHistory")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted while False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnNotifications() As Boolean
        Get
            Return Me.returnNotificationsField
        End Get
        Set
            Me.returnNotificationsField = value
            Me.RaisePropertyChanged("ReturnNotifications")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted while False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property GetFormWebUIEnabledInfo() As Boolean
        Get
            Return Me.getFormWebUIEnabledInfoField
        End Get
        Set
            Me.getFormWebUIEnabledInfoField = value
            Me.RaisePropertyChanged("GetFormWebUIEnabledInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is omitted while False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsWebShell() As Boolean
        Get
            Return Me.isWebShellField
        End Get
        Set
            Me.isWebShellField = value
            Me.RaisePropertyChanged("IsWebShell")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class PageDefinitionGetListByRecordTypeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only member, a Guid attribute that is always written.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class NotificationListForRecordRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' SecurityContext is the only child element. The three other members are attributes on the
    ''' request's start tag, so their declaration order does not affect where they appear.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' This attribute is always written, being a Guid with no DefaultValue.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    ''' <summary>
    ''' RecordID is a String, so it is left out while Nothing.
    ''' </summary>
    Private recordIDField As String
    
    Private recordTypeNameField As String
    
    ''' <summary>
    ''' This element has Order:=0 because it is the class's only element member; adding another
    ''' element would require giving it its own Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordID() As String
        Get
            Return Me.recordIDField
        End Get
        Set
            Me.recordIDField = value
            Me.RaisePropertyChanged("RecordID")
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute is left out while Nothing. RecordTypeID, by contrast, is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeName() As String
        Get
            Return Me.recordTypeNameField
        End Get
        Set
            Me.recordTypeNameField = value
            Me.RaisePropertyChanged("RecordTypeName")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class NotificationGetByRecordTypeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' All four members are attributes, so none of them needs an Order value. The Guid is always
    ''' written, and each String is written only when it is not Nothing.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    Private recordTypeNameField As String
    
    ''' <summary>
    ''' This has the same name and String type as the ContextRecordID in
    ''' PageDefinitionGetMetaDataRequest, so both requests carry the value as an attribute.
    ''' </summary>
    Private contextRecordIDField As String
    
    ''' <summary>
    ''' A String attribute, omitted while Nothing.
    ''' </summary>
    Private currentUserIDField As String
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordTypeName() As String
        Get
            Return Me.recordTypeNameField
        End Get
        Set
            Me.recordTypeNameField = value
            Me.RaisePropertyChanged("RecordTypeName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CurrentUserID() As String
        Get
            Return Me.currentUserIDField
        End Get
        Set
            Me.currentUserIDField = value
            Me.RaisePropertyChanged("CurrentUserID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class MergeTaskGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only member, a Guid attribute that is always written.
    ''' </summary>
    Private idField As System.Guid
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiSupportsWebUIRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A Guid attribute, always written.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' This Boolean has no initializer and no DefaultValue, unlike the flags in the other requests.
    ''' XmlSerializer therefore always writes it, as "false" when it is never set.
    ''' </summary>
    Private ignoreCustomComponentField As Boolean
    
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
    
    ''' <summary>
    ''' Example: a request with only ID set still produces IgnoreCustomComponent="false" on the
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IgnoreCustomComponent() As Boolean
        Get
            Return Me.ignoreCustomComponentField
        End Get
        Set
            Me.ignoreCustomComponentField = value
            Me.RaisePropertyChanged("IgnoreCustomComponent")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' KpiInstance is the payload of the save and is sent as the only child element. It is omitted
    ''' if it is left Nothing.
    ''' </summary>
    Private kpiInstanceField As KpiInstance
    
    ''' <summary>
    ''' The property and its type share the name KpiInstance. XmlSerializer names the element after
    ''' the property, so the element is KpiInstance as well.
    ''' </summary>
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetTreeRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetStatusRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' All three members are attributes with no DefaultValue, so each is always written, including
    ''' "false" for ReturnOverallGoals and the unassigned DateTime for AsOfDate.
    ''' </summary>
    Private kpiInstanceIDField As System.Guid
    
    ''' <summary>
    ''' XmlSerializer writes a DateTime attribute as xs:dateTime text. Its Kind decides the suffix:
    ''' Utc gets Z, Local gets the local offset, and Unspecified gets no zone.
    ''' </summary>
    Private asOfDateField As Global.System.DateTime
    
    Private returnOverallGoalsField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiInstanceID() As System.Guid
        Get
            Return Me.kpiInstanceIDField
        End Get
        Set
            Me.kpiInstanceIDField = value
            Me.RaisePropertyChanged("KpiInstanceID")
        End Set
    End Property
    
    ''' <summary>
    ''' Because there is no DefaultValue, a DateTime that is never assigned is still sent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AsOfDate() As Global.System.DateTime
        Get
            Return Me.asOfDateField
        End Get
        Set
            Me.asOfDateField = value
            Me.RaisePropertyChanged("AsOfDate")
        End Set
    End Property
    
    ''' <summary>
    ''' It is written as "true" or "false" every time.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReturnOverallGoals() As Boolean
        Get
            Return Me.returnOverallGoalsField
        End Get
        Set
            Me.returnOverallGoalsField = value
            Me.RaisePropertyChanged("ReturnOverallGoals")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only member, a Guid attribute that is always written.
    ''' </summary>
    Private idField As System.Guid
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetListByKpiCatalogIDRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The catalog Guid is always written as an attribute.
    ''' </summary>
    Private kpiCatalogIDField As System.Guid
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetIDByNameRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Name is the only member. A Nothing Name means the request element carries no attributes from
    ''' this class.
    ''' </summary>
    Private nameField As String
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceGetDynamicGoalValueRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Parameters is written as a child element with Order:=0. KpiInstanceID goes on the start tag
    ''' as an attribute.
    ''' </summary>
    Private parametersField As DataFormItem
    
    Private kpiInstanceIDField As System.Guid
    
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
    ''' This is always written, being a Guid with no DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiInstanceID() As System.Guid
        Get
            Return Me.kpiInstanceIDField
        End Get
        Set
            Me.kpiInstanceIDField = value
            Me.RaisePropertyChanged("KpiInstanceID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiInstanceDeleteRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only member, a Guid attribute that is always written.
    ''' </summary>
    Private idField As System.Guid
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiGetTreeRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The initializer and the DefaultValue("") on ContextRecordType agree, so an untouched request
    ''' is written without a ContextRecordType attribute.
    ''' </summary>
    Private contextRecordTypeField As String = ""
    
    ''' <summary>
    ''' Setting the value back to its default removes the attribute again, the same as never setting
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Declared before ID, but ID is an attribute, so it sits on the start tag, and
    ''' SkipLocalization is the only possible child element.
    ''' </summary>
    Private skipLocalizationField As Boolean = false
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Example: SkipLocalization set to True produces a SkipLocalization child element with text
    ''' "true", while False produces no child, because False matches the DefaultValue.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipLocalization() As Boolean
        Get
            Return Me.skipLocalizationField
        End Get
        Set
            Me.skipLocalizationField = value
            Me.RaisePropertyChanged("SkipLocalization")
        End Set
    End Property
    
    ''' <summary>
    ''' This is always written, being a Guid with no DefaultValue.
    ''' </summary>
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiDashboardSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Dashboard pages are held as a plain array. The setter keeps the array it is given, so
    ''' changing elements of that array later changes what is serialized without raising a
    ''' notification.
    ''' </summary>
    Private pagesField() As KpiDashboardPage
    
    ''' <summary>
    ''' XmlArray writes a Pages wrapper element with one child per array item. A Nothing array
    ''' writes no wrapper, while an empty array writes an empty Pages element. Example: two pages
    ''' give a Pages element with two children.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Pages() As KpiDashboardPage()
        Get
            Return Me.pagesField
        End Get
        Set
            Me.pagesField = value
            Me.RaisePropertyChanged("Pages")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class KpiDashboardGetMetaDataRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UpdateProductsListRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class UnlockModuleRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' ActivationKey and ExpirationDate are both child elements, written in that order.
    ''' </summary>
    Private activationKeyField As String
    
    ''' <summary>
    ''' A DateTime element with no DefaultValue, so it is always present. As with AsOfDate, the
    ''' DateTime Kind decides the zone suffix in the text.
    ''' </summary>
    Private expirationDateField As Global.System.DateTime
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActivationKey() As String
        Get
            Return Me.activationKeyField
        End Get
        Set
            Me.activationKeyField = value
            Me.RaisePropertyChanged("ActivationKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Order:=1 keeps ExpirationDate after ActivationKey; swapping the Order values would swap them
    ''' in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ExpirationDate() As Global.System.DateTime
        Get
            Return Me.expirationDateField
        End Get
        Set
            Me.expirationDateField = value
            Me.RaisePropertyChanged("ExpirationDate")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ProductIsRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This is the only member, a Guid attribute that is always written.
    ''' </summary>
    Private productIDField As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ProductID() As System.Guid
        Get
            Return Me.productIDField
        End Get
        Set
            Me.productIDField = value
            Me.RaisePropertyChanged("ProductID")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class InstalledProductCountRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class GetInstalledProductListRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AllProductsExpiredRequest
    Inherits ServiceRequest
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class IDMapRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' All three members are attributes, so the order in which they are declared does not matter on
    ''' the wire.
    ''' </summary>
    Private iDMapperSpecCatalogIDField As System.Guid
    
    ''' <summary>
    ''' The field starts at CurrentAppUserID, so an untouched request carries that source type.
    ''' XmlSerializer writes enum values as text rather than as numbers.
    ''' </summary>
    Private sourceValueTypeField As IDMapSourceValue = IDMapSourceValue.CurrentAppUserID
    
    Private sourceIDField As String
    
    ''' <summary>
    ''' This Guid attribute is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDMapperSpecCatalogID() As System.Guid
        Get
            Return Me.iDMapperSpecCatalogIDField
        End Get
        Set
            Me.iDMapperSpecCatalogIDField = value
            Me.RaisePropertyChanged("IDMapperSpecCatalogID")
        End Set
    End Property
    
    ''' <summary>
    ''' Callers that need a different source type must set this property explicitly, because the
    ''' field otherwise stays at its initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property SourceValueType() As IDMapSourceValue
        Get
            Return Me.sourceValueTypeField
        End Get
        Set
            Me.sourceValueTypeField = value
            Me.RaisePropertyChanged("SourceValueType")
        End Set
    End Property
    
    ''' <summary>
    ''' SourceID is a String attribute, left out while Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SourceID() As String
        Get
            Return Me.sourceIDField
        End Get
        Set
            Me.sourceIDField = value
            Me.RaisePropertyChanged("SourceID")
        End Set
    End Property
End Class
