' These classes hold the data of web service replies, and XmlSerializer maps them to and from XML
' in the service's namespace. They cover a ping echo, version and component information, an invoke
' result, setting values, a list of database names, a last-updated time, query information, site
' rows and a permission flag. Each value sits in a private field behind a property whose setter
' stores the value and then raises PropertyChanged with the property's name, so bound views or
' other observers can refresh. Some types nest inside others: ServiceComponentInfo holds a
' ServiceVersionDescriptor, InvokeServiceReply wraps an AppInvokeServiceProcessResult, and
' SiteFilterGetRowsReply holds an array of SiteHierarchyRow. The Order values on the element
' attributes fix the sequence in which child elements are written and read.
Option Strict On
Option Explicit On



''' <summary>
''' Carries a version as six integers plus a string form, written as child elements in the order 0
''' to 6. Nothing in this class derives the string from the numbers or checks them against each
''' other, so each one holds whatever was last assigned. The XmlType namespace has to match the
''' service's schema, because elements in any other namespace are not bound to these properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceVersionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays 0 when the Major element is missing from the XML, since deserialization leaves an
    ''' Integer field at its default.
    ''' </summary>
    Private majorField As Integer
    
    Private minorField As Integer
    
    Private buildField As Integer
    
    Private revisionField As Integer
    
    Private majorRevisionField As Integer
    
    ''' <summary>
    ''' Backs MinorRevison, and that spelling also becomes the XML element name because XmlElement
    ''' gives no explicit name, so renaming the property changes the wire format.
    ''' </summary>
    Private minorRevisonField As Integer
    
    ''' <summary>
    ''' Nothing until assigned, including when the Version element is absent.
    ''' </summary>
    Private versionField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Major() As Integer
        Get
            Return Me.majorField
        End Get
        Set
            ' The field is updated before the event is raised, so a handler that reads Major back
            ' sees the new value, for example 4 rather than the old 3.
            Me.majorField = value
            ' Fires on every assignment, even when the new value equals the old one, so setting
            ' Major to 4 twice notifies subscribers twice.
            Me.RaisePropertyChanged("Major")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Minor() As Integer
        Get
            Return Me.minorField
        End Get
        Set
            Me.minorField = value
            Me.RaisePropertyChanged("Minor")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Build() As Integer
        Get
            Return Me.buildField
        End Get
        Set
            Me.buildField = value
            Me.RaisePropertyChanged("Build")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Revision() As Integer
        Get
            Return Me.revisionField
        End Get
        Set
            Me.revisionField = value
            Me.RaisePropertyChanged("Revision")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property MajorRevision() As Integer
        Get
            Return Me.majorRevisionField
        End Get
        Set
            Me.majorRevisionField = value
            Me.RaisePropertyChanged("MajorRevision")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property MinorRevison() As Integer
        Get
            Return Me.minorRevisonField
        End Get
        Set
            Me.minorRevisonField = value
            ' The name passed must match the property exactly, because handlers compare
            ' PropertyName against the member they watch, and a mismatch leaves a bound view
            ' stale.
            Me.RaisePropertyChanged("MinorRevison")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property Version() As String
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
            Me.RaisePropertyChanged("Version")
        End Set
    End Property
    
    ''' <summary>
    ''' The Implements clause lets INotifyPropertyChanged consumers such as data binding subscribe.
    ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
    ''' reads.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged for one property and is called by each setter after it stores its
    ''' value. It is Protected, so a derived class can signal its own properties through it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local means a handler that unsubscribes on another thread
        ' between the check and the call cannot turn the invocation into a call on Nothing.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and calling it would throw, so the call is
        ' skipped. This holds, for example, while XmlSerializer fills a newly created object.
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' Passes Me as sender, so one handler attached to several instances can tell which
            ' object changed.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ServiceComponentInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Pairs a component's name with its version, written in that order as two child elements.
    ''' </summary>
    Private assemblyNameField As String
    
    ''' <summary>
    ''' Stores the ServiceVersionDescriptor reference as given. Later changes to that descriptor's
    ''' own properties raise PropertyChanged on the descriptor, not on this object.
    ''' </summary>
    Private assemblyVersionField As ServiceVersionDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AssemblyName() As String
        Get
            Return Me.assemblyNameField
        End Get
        Set
            Me.assemblyNameField = value
            Me.RaisePropertyChanged("AssemblyName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AssemblyVersion() As ServiceVersionDescriptor
        Get
            Return Me.assemblyVersionField
        End Get
        Set
            ' Replacing the whole descriptor is the only change this object reports for its
            ' version.
            Me.assemblyVersionField = value
            Me.RaisePropertyChanged("AssemblyVersion")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' Same guard as in the other reply types: no subscribers means no event and no exception.
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class PingReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Text returned by a ping, Nothing if the reply carried no EchoedMessage element.
    ''' </summary>
    Private echoedMessageField As String
    
    ''' <summary>
    ''' Integer returned with the ping at element order 1, and 0 when that element is absent.
    ''' </summary>
    Private dBSPIDField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property EchoedMessage() As String
        Get
            Return Me.echoedMessageField
        End Get
        Set
            Me.echoedMessageField = value
            Me.RaisePropertyChanged("EchoedMessage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DBSPID() As Integer
        Get
            Return Me.dBSPIDField
        End Get
        Set
            ' Stores before notifying, so a handler that reads DBSPID gets the value just set.
            Me.dBSPIDField = value
            Me.RaisePropertyChanged("DBSPID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AppInvokeServiceProcessResult
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds a single DataFormItem element at order 0. The property shares its name with its type,
    ''' which VB accepts.
    ''' </summary>
    Private dataFormItemField As DataFormItem
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            ' The reference is stored as is, so callers that change the DataFormItem later do not
            ' trigger this event.
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class InvokeServiceReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Callers reach the payload as reply.InvokeServiceResult.DataFormItem. Either level can be
    ''' Nothing when its element is missing, so both need a check before use.
    ''' </summary>
    Private invokeServiceResultField As AppInvokeServiceProcessResult
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property InvokeServiceResult() As AppInvokeServiceProcessResult
        Get
            Return Me.invokeServiceResultField
        End Get
        Set
            Me.invokeServiceResultField = value
            Me.RaisePropertyChanged("InvokeServiceResult")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' Raised only when the whole result object is replaced.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetFormatPhonesSettingReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Boolean reply value, False when the FormatPhones element is absent, so a missing element
    ''' cannot be told apart from an explicit false.
    ''' </summary>
    Private formatPhonesField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormatPhones() As Boolean
        Get
            Return Me.formatPhonesField
        End Get
        Set
            Me.formatPhonesField = value
            Me.RaisePropertyChanged("FormatPhones")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetFiscalYearLastMonthReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Any Integer is accepted here with no range check. It reads 0 when the element is missing, so
    ''' 0 can mean either "not sent" or a value the service sent.
    ''' </summary>
    Private lastMonthField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LastMonth() As Integer
        Get
            Return Me.lastMonthField
        End Get
        Set
            ' No validation runs before the store, so callers that expect a month number must
            ' check the range themselves.
            Me.lastMonthField = value
            Me.RaisePropertyChanged("LastMonth")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetAvailableREDatabasesReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the Databases element is absent, so callers should handle Nothing before
    ''' iterating.
    ''' </summary>
    Private databasesField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("db"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Databases() As String()
        Get
            ' Returns the stored array itself, so changing an entry alters this object's data
            ' without raising PropertyChanged.
            Return Me.databasesField
        End Get
        Set
            ' Only assigning a new array notifies. With XmlArrayItem "db", two names A and B are
            ' written as a Databases element containing db A and db B.
            Me.databasesField = value
            Me.RaisePropertyChanged("Databases")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataSourceGetLastUpdatedReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Defaults to Date.MinValue when LastUpdated is absent, which callers can test to detect a
    ''' reply that carried no time.
    ''' </summary>
    Private lastUpdatedField As Date
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LastUpdated() As Date
        Get
            Return Me.lastUpdatedField
        End Get
        Set
            ' Date is a value type, so the stored copy cannot be changed through the caller's
            ' variable.
            Me.lastUpdatedField = value
            Me.RaisePropertyChanged("LastUpdated")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SelectionGetQueryInfoReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written first (order 0), ahead of QueryID.
    ''' </summary>
    Private queryTypeField As SelectionQueryType
    
    ''' <summary>
    ''' Guid.Empty when the QueryID element is missing, which lets callers tell an absent ID from a
    ''' real one.
    ''' </summary>
    Private queryIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property QueryType() As SelectionQueryType
        Get
            Return Me.queryTypeField
        End Get
        Set
            Me.queryTypeField = value
            Me.RaisePropertyChanged("QueryType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property QueryID() As System.Guid
        Get
            Return Me.queryIDField
        End Get
        Set
            ' Each assignment notifies, including an assignment of Guid.Empty.
            Me.queryIDField = value
            Me.RaisePropertyChanged("QueryID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SystemRoleAddWebLocalUserReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This reply has no data members, so it serializes as an empty element and receiving it only
    ''' confirms that the call returned. The event and raiser keep the same shape as the other reply
    ''' types.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SyncRoleUsersReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Like the type above, this reply carries no values, so nothing within this class calls
    ''' RaisePropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SiteFilterGetRowsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing when the SiteHierarchy element is absent. Otherwise it holds one SiteHierarchyRow
    ''' per r item, in document order.
    ''' </summary>
    Private siteHierarchyField() As SiteHierarchyRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property SiteHierarchy() As SiteHierarchyRow()
        Get
            Return Me.siteHierarchyField
        End Get
        Set
            ' Swapping the array notifies, but changes made inside a row notify through that row's
            ' own PropertyChanged.
            Me.siteHierarchyField = value
            Me.RaisePropertyChanged("SiteHierarchy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SiteHierarchyRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every field of this row maps to an XML attribute rather than a child element, so a row is a
    ''' single r element with up to five attributes and no Order applies.
    ''' </summary>
    Private siteIDField As System.Guid
    
    ''' <summary>
    ''' A Guid like SiteID, left as Guid.Empty when the attribute is missing.
    ''' </summary>
    Private parentSiteIDField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Kept as a String, so any sort on it is textual: "10" sorts before "9" unless a caller parses
    ''' it first.
    ''' </summary>
    Private sequenceField As String
    
    ''' <summary>
    ''' Written by XmlSerializer as the attribute text true or false, and False when the attribute
    ''' is absent.
    ''' </summary>
    Private selectedField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SiteID() As System.Guid
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParentSiteID() As System.Guid
        Get
            Return Me.parentSiteIDField
        End Get
        Set
            Me.parentSiteIDField = value
            Me.RaisePropertyChanged("ParentSiteID")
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
    Public Property Sequence() As String
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Selected() As Boolean
        Get
            Return Me.selectedField
        End Get
        Set
            ' Selected can be toggled per row, and each toggle notifies only listeners of this
            ' row, not the enclosing reply.
            Me.selectedField = value
            Me.RaisePropertyChanged("Selected")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SecurityUserGrantedFeatureReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Read from an attribute named Granted on the reply element itself, not from a child element.
    ''' It is False when that attribute is missing, so absence reads the same as a denial.
    ''' </summary>
    Private grantedField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Granted() As Boolean
        Get
            Return Me.grantedField
        End Get
        Set
            ' Stores the flag before notifying, so handlers acting on the change see the final
            ' value.
            Me.grantedField = value
            Me.RaisePropertyChanged("Granted")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' Sender is this reply instance and PropertyName is "Granted", the only property this
            ' type reports.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
