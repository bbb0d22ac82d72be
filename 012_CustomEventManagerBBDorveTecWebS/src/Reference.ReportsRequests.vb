' Defines request payloads for search-list and report operations of a SOAP service, plus
' message-contract wrappers that carry a request or a reply across the wire. Each payload class
' inherits ServiceRequest and keeps each value in a private backing field. Every setter stores the
' value and then calls RaisePropertyChanged with the property's name. Attributes on the properties
' steer XmlSerializer: Order fixes the element sequence, XmlAttributeAttribute turns a value into
' an XML attribute, and DefaultValueAttribute lets a value equal to its default be left out. The
' wrapper classes hold public fields and two constructors; with IsWrapped false, the body member
' sits directly in the SOAP body, and each response wrapper also carries a ResponseErrorHeader as
' a SOAP header. Option Strict Off allows implicit narrowing and late binding throughout this
' file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' There is no initializer, so the reference is Nothing until it is assigned; while it is
    ''' Nothing, XmlSerializer leaves the SecurityContext element out of the message rather than
    ''' writing an empty one.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Starts as False to agree with the DefaultValueAttribute(false) on SkipLocalization.
    ''' XmlSerializer skips a member whose value equals that default, so a fresh request sends no
    ''' SkipLocalization element at all.
    ''' </summary>
    Private skipLocalizationField As Boolean = false
    
    ''' <summary>
    ''' Initialized to the empty string to match DefaultValueAttribute(""), so an unset name
    ''' produces no SearchListName attribute. Assigning Nothing also leaves the attribute out, so
    ''' the two cases look the same on the wire.
    ''' </summary>
    Private searchListNameField As String = ""
    
    ''' <summary>
    ''' A Guid is a value type, so it holds Guid.Empty until set. With no DefaultValueAttribute, the
    ''' SearchListID attribute is written on every serialization, even when it was never assigned.
    ''' </summary>
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' Like the other Boolean flags below, this starts False to match its DefaultValueAttribute, so
    ''' only a True value appears as an attribute in the XML.
    ''' </summary>
    Private returnSearchListSpecField As Boolean = false
    
    ''' <summary>
    ''' Same pattern as the flag above: False is both the starting value and the declared default,
    ''' so the IgnoreCustomSettings attribute is emitted only when it is set to True.
    ''' </summary>
    Private ignoreCustomSettingsField As Boolean = false
    
    ''' <summary>
    ''' Backs the UseWebUI attribute; a False value is omitted from the XML by the same
    ''' default-value rule as the flags above.
    ''' </summary>
    Private useWebUIField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            ' Returns the stored reference itself. Changes a caller makes to the returned object's
            ' members therefore alter this request without passing through the setter and without
            ' reaching RaisePropertyChanged.
            Return Me.securityContextField
        End Get
        Set
            ' There is no validation or equality check: Nothing is accepted, and assigning the
            ' same object again still reaches the notification call below.
            Me.securityContextField = value
            ' Called after the assignment, so anything RaisePropertyChanged triggers already sees
            ' the new value. The name is a plain string the compiler does not check, so it must be
            ' edited by hand if the property is renamed.
            RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipLocalization() As Boolean
        Get
            ' SkipLocalization is element Order 1 and is written after SecurityContext (Order 0).
            ' The remaining properties are XML attributes, which carry no sequence, so Order only
            ' affects these two elements.
            Return Me.skipLocalizationField
        End Get
        Set
            ' Setting False removes the element from the output because it equals the declared
            ' default; True is the only value that is actually sent.
            Me.skipLocalizationField = value
            RaisePropertyChanged("SkipLocalization")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property SearchListName() As String
        Get
            ' Can return Nothing if a caller assigned Nothing, despite the empty-string
            ' initializer, so code reading this value should allow for both.
            Return Me.searchListNameField
        End Get
        Set
            ' Accepts any string, including Nothing and the empty string; both of those serialize
            ' the same way, as an absent attribute.
            Me.searchListNameField = value
            RaisePropertyChanged("SearchListName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            ' Any Guid is accepted. Guid.Empty is stored and still written, since no default is
            ' declared for this attribute.
            Me.searchListIDField = value
            RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnSearchListSpec() As Boolean
        Get
            Return Me.returnSearchListSpecField
        End Get
        Set
            Me.returnSearchListSpecField = value
            RaisePropertyChanged("ReturnSearchListSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IgnoreCustomSettings() As Boolean
        Get
            Return Me.ignoreCustomSettingsField
        End Get
        Set
            Me.ignoreCustomSettingsField = value
            RaisePropertyChanged("IgnoreCustomSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseWebUI() As Boolean
        Get
            Return Me.useWebUIField
        End Get
        Set
            Me.useWebUIField = value
            RaisePropertyChanged("UseWebUI")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListGetListRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Starts as the empty string, matching DefaultValueAttribute(""), so the RecordType element
    ''' (Order 0) is left out until a non-empty value is assigned.
    ''' </summary>
    Private recordTypeField As String = ""
    
    ''' <summary>
    ''' Element Order 1, written after RecordType. As a Guid with no declared default it is always
    ''' emitted, so a request that names only the record type still carries a RecordTypeID element
    ''' holding Guid.Empty.
    ''' </summary>
    Private recordTypeIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            ' The empty string and Nothing both yield no RecordType element, so clearing the value
            ' either way drops it from the request.
            Me.recordTypeField = value
            RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RecordTypeID() As System.Guid
        Get
            Return Me.recordTypeIDField
        End Get
        Set
            ' The setter does not relate RecordTypeID to RecordType; both can be set at once, and
            ' each is serialized on its own.
            Me.recordTypeIDField = value
            RaisePropertyChanged("RecordTypeID")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListFormSupportsWebUIRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Holds Guid.Empty until set and is always written as the SearchListID attribute, because no
    ''' default value is declared.
    ''' </summary>
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' Unlike the flag below, this Boolean has neither an initializer nor a DefaultValueAttribute,
    ''' so its IgnoreCustomComponent attribute is written even when False. It still starts False, as
    ''' every Boolean field does.
    ''' </summary>
    Private ignoreCustomComponentField As Boolean
    
    ''' <summary>
    ''' Initialized False to match DefaultValueAttribute(false), so AllowDefaultUI appears in the
    ''' XML only when it is True. For example, a request with both flags False carries
    ''' IgnoreCustomComponent="false" but no AllowDefaultUI attribute.
    ''' </summary>
    Private allowDefaultUIField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IgnoreCustomComponent() As Boolean
        Get
            Return Me.ignoreCustomComponentField
        End Get
        Set
            Me.ignoreCustomComponentField = value
            RaisePropertyChanged("IgnoreCustomComponent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowDefaultUI() As Boolean
        Get
            Return Me.allowDefaultUIField
        End Get
        Set
            Me.allowDefaultUIField = value
            RaisePropertyChanged("AllowDefaultUI")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsSaveLinkedReportRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The first of six elements, with Orders 0 through 5, which XmlSerializer writes in that
    ''' sequence. Any new element member needs its own Order value, because XmlSerializer rejects a
    ''' type that mixes ordered and unordered elements. BaseReportID itself is always written.
    ''' </summary>
    Private baseReportIDField As System.Guid
    
    ''' <summary>
    ''' Nothing until it is assigned; a Nothing reference leaves the MetaData element out of the
    ''' message.
    ''' </summary>
    Private metaDataField As FormMetaData
    
    ''' <summary>
    ''' Sent as the ParametersDFI element, separately from the Params array below; nothing in this
    ''' class keeps the two in step.
    ''' </summary>
    Private parametersDFIField As DataFormItem
    
    ''' <summary>
    ''' An array of ReportParameter written through XmlArrayAttribute as a Params wrapper element
    ''' with one child per item. Nothing omits the wrapper entirely, while an empty array writes an
    ''' empty wrapper, so the two can be told apart on the wire.
    ''' </summary>
    Private paramsField() As ReportParameter
    
    ''' <summary>
    ''' No initializer and no DefaultValueAttribute, so RenameBaseReport is always written as an
    ''' element, carrying false when it is unset.
    ''' </summary>
    Private renameBaseReportField As Boolean
    
    ''' <summary>
    ''' Starts as Nothing, in which case the LinkedReportName element is omitted; an empty string
    ''' would instead write an empty element.
    ''' </summary>
    Private linkedReportNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BaseReportID() As System.Guid
        Get
            Return Me.baseReportIDField
        End Get
        Set
            Me.baseReportIDField = value
            RaisePropertyChanged("BaseReportID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property MetaData() As FormMetaData
        Get
            Return Me.metaDataField
        End Get
        Set
            Me.metaDataField = value
            RaisePropertyChanged("MetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ParametersDFI() As DataFormItem
        Get
            Return Me.parametersDFIField
        End Get
        Set
            Me.parametersDFIField = value
            RaisePropertyChanged("ParametersDFI")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property Params() As ReportParameter()
        Get
            ' Returns the live array, not a copy. Replacing an item in place, for example
            ' Params(0) = other, changes what is sent but raises no notification, since only
            ' assigning a whole array runs the setter.
            Return Me.paramsField
        End Get
        Set
            ' Stores the caller's array reference as it is, so later changes the caller makes to
            ' that array show up in this request.
            Me.paramsField = value
            RaisePropertyChanged("Params")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property RenameBaseReport() As Boolean
        Get
            Return Me.renameBaseReportField
        End Get
        Set
            Me.renameBaseReportField = value
            RaisePropertyChanged("RenameBaseReport")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property LinkedReportName() As String
        Get
            Return Me.linkedReportNameField
        End Get
        Set
            Me.linkedReportNameField = value
            RaisePropertyChanged("LinkedReportName")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsPublishServerReportToCatalogRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' MetaData and Parameters (Orders 0 and 1) are the only XML elements in this type; the other
    ''' six members are attributes on the request element.
    ''' </summary>
    Private metaDataField As FormMetaData
    
    ''' <summary>
    ''' Nothing until it is set, in which case no Parameters element is written.
    ''' </summary>
    Private parametersField As DataFormItem
    
    ''' <summary>
    ''' No initializer, so ReportPath is Nothing and the attribute is omitted until assigned.
    ''' Because there is no DefaultValueAttribute, an empty string is written as an empty attribute
    ''' rather than dropped.
    ''' </summary>
    Private reportPathField As String
    
    ''' <summary>
    ''' Behaves like ReportPath: Nothing means no Name attribute, while an empty string produces
    ''' Name="".
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Initialized to the empty string to match DefaultValueAttribute(""), so here, unlike Name, an
    ''' empty description is simply left out.
    ''' </summary>
    Private descriptionField As String = ""
    
    ''' <summary>
    ''' SpecID and OriginalSpecID are Guids without declared defaults, so both attributes are always
    ''' written, each as Guid.Empty if it was never assigned.
    ''' </summary>
    Private specIDField As System.Guid
    
    Private originalSpecIDField As System.Guid
    
    ''' <summary>
    ''' False by default and omitted when False, so only Overwrite="true" ever reaches the XML.
    ''' </summary>
    Private overwriteField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MetaData() As FormMetaData
        Get
            Return Me.metaDataField
        End Get
        Set
            Me.metaDataField = value
            RaisePropertyChanged("MetaData")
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
            RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportPath() As String
        Get
            Return Me.reportPathField
        End Get
        Set
            ' There is no path check: whatever string is assigned, Nothing included, is stored as
            ' given.
            Me.reportPathField = value
            RaisePropertyChanged("ReportPath")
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
            RaisePropertyChanged("Name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            ' Assigning the empty string after a non-empty value removes the Description attribute
            ' from later serializations, because it then equals the declared default.
            Me.descriptionField = value
            RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SpecID() As System.Guid
        Get
            Return Me.specIDField
        End Get
        Set
            Me.specIDField = value
            RaisePropertyChanged("SpecID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OriginalSpecID() As System.Guid
        Get
            Return Me.originalSpecIDField
        End Get
        Set
            ' Kept separate from SpecID; nothing here compares or links the two values, so each
            ' must be set explicitly.
            Me.originalSpecIDField = value
            RaisePropertyChanged("OriginalSpecID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Overwrite() As Boolean
        Get
            Return Me.overwriteField
        End Get
        Set
            Me.overwriteField = value
            RaisePropertyChanged("Overwrite")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGetURLsRequest
    Inherits ServiceRequest
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGetReportSpecByNameRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member of this type. It is Nothing until set, so a request with no name serializes
    ''' with no Name element.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            RaisePropertyChanged("Name")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGetReportSpecRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A Guid element written first (Order 0) and on every serialization, since a Guid has no
    ''' Nothing state and no default is declared.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' A string element at Order 1. Nothing omits it, so the request can carry the ID alone.
    ''' </summary>
    Private historyIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property HistoryID() As String
        Get
            Return Me.historyIDField
        End Get
        Set
            Me.historyIDField = value
            RaisePropertyChanged("HistoryID")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGetReportParametersRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Same shape as ReportsGetReportSpecRequest: a Guid element always written at Order 0 and an
    ''' optional string at Order 1. These member names use Id rather than ID, and the XML element
    ''' names follow them exactly, letter case included.
    ''' </summary>
    Private reportIdField As System.Guid
    
    Private historyIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReportId() As System.Guid
        Get
            Return Me.reportIdField
        End Get
        Set
            Me.reportIdField = value
            RaisePropertyChanged("ReportId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property HistoryId() As String
        Get
            Return Me.historyIdField
        End Get
        Set
            Me.historyIdField = value
            RaisePropertyChanged("HistoryId")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGetDataSourceRequest
    Inherits ServiceRequest
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsGenerateReportModelRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only element of this type (Order 0). Nothing leaves it out of the XML; otherwise the
    ''' ReportModelQueryViewNode is written using that type's own serialization attributes.
    ''' </summary>
    Private rootNodeField As ReportModelQueryViewNode
    
    ''' <summary>
    ''' ModelID is an XML attribute, not an element, and Nothing omits it.
    ''' </summary>
    Private modelIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RootNode() As ReportModelQueryViewNode
        Get
            ' Returns the node reference itself, so edits made to the node bypass this setter's
            ' notification.
            Return Me.rootNodeField
        End Get
        Set
            Me.rootNodeField = value
            RaisePropertyChanged("RootNode")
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
            RaisePropertyChanged("ModelID")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportsExportRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The first of five elements in Orders 0 to 4. ReportId and HistoryId repeat the layout of
    ''' ReportsGetReportParametersRequest, and the export settings follow them.
    ''' </summary>
    Private reportIdField As System.Guid
    
    Private historyIdField As String
    
    ''' <summary>
    ''' With no initializer this starts at the enum's zero value, and with no DefaultValueAttribute
    ''' the ExportType element is always written. The property below shares the name of its type,
    ''' which Visual Basic permits.
    ''' </summary>
    Private exportTypeField As ExportType
    
    ''' <summary>
    ''' Parameter values sent as a DataFormItem element at Order 3; Nothing omits the element.
    ''' </summary>
    Private parameterValuesField As DataFormItem
    
    ''' <summary>
    ''' A string element written last. Nothing omits it, while an empty string sends an empty
    ''' element.
    ''' </summary>
    Private deviceInfoField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ReportId() As System.Guid
        Get
            Return Me.reportIdField
        End Get
        Set
            Me.reportIdField = value
            RaisePropertyChanged("ReportId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property HistoryId() As String
        Get
            Return Me.historyIdField
        End Get
        Set
            Me.historyIdField = value
            RaisePropertyChanged("HistoryId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ExportType() As ExportType
        Get
            Return Me.exportTypeField
        End Get
        Set
            ' There is no check that the value is a defined member of ExportType; any value of the
            ' enum type is stored.
            Me.exportTypeField = value
            RaisePropertyChanged("ExportType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ParameterValues() As DataFormItem
        Get
            Return Me.parameterValuesField
        End Get
        Set
            Me.parameterValuesField = value
            RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property DeviceInfo() As String
        Get
            Return Me.deviceInfoField
        End Get
        Set
            Me.deviceInfoField = value
            RaisePropertyChanged("DeviceInfo")
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ReportRootFoldersGetListRequest
    Inherits ServiceRequest
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class RecordOperationPerformRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationPerformRequest As RecordOperationPerformRequest
    
    '''<remarks/>
    Public Sub New()
        ' The parameterless constructor leaves RecordOperationPerformRequest as Nothing, to be
        ' filled in by assigning the public field. MyBase.New calls Object's constructor, since
        ' the class declares no base type.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal RecordOperationPerformRequest As RecordOperationPerformRequest)
        MyBase.New
        ' Me. is required here because the parameter has the same name as the field. Visual Basic
        ' names are case-insensitive, so without Me the parameter would be assigned to itself and
        ' the field would stay Nothing.
        Me.RecordOperationPerformRequest = RecordOperationPerformRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class RecordOperationPerformResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationPerformReply As RecordOperationPerformReply
    
    '''<remarks/>
    Public Sub New()
        ' Leaves both the header and the reply as Nothing, so a caller filling this by hand must
        ' assign each public field.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal RecordOperationPerformReply As RecordOperationPerformReply)
        MyBase.New
        ' ResponseErrorHeader is marked as a message header, so it travels in the SOAP header,
        ' apart from the reply in the body.
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' Stored as passed, Nothing included; nothing ties the reply to the content of the header.
        Me.RecordOperationPerformReply = RecordOperationPerformReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportRootFoldersGetListRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportRootFoldersGetListRequest As ReportRootFoldersGetListRequest
    
    '''<remarks/>
    Public Sub New()
        ' Creates an empty wrapper. Because IsWrapped is false, the request object, once assigned,
        ' becomes a direct child of the SOAP body, with no wrapper element named after this class.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportRootFoldersGetListRequest As ReportRootFoldersGetListRequest)
        MyBase.New
        Me.ReportRootFoldersGetListRequest = ReportRootFoldersGetListRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportRootFoldersGetListResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportRootFoldersGetListReply As ReportRootFoldersGetListReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportRootFoldersGetListReply As ReportRootFoldersGetListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' As in every response wrapper, the reply takes the single body slot at Order 0, while the
        ' header field goes out separately.
        Me.ReportRootFoldersGetListReply = ReportRootFoldersGetListReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsExportRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsExportRequest As ReportsExportRequest
    
    '''<remarks/>
    Public Sub New()
        ' An empty wrapper for an export request; the body member starts as Nothing until
        ' ReportsExportRequest is assigned.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportsExportRequest As ReportsExportRequest)
        MyBase.New
        Me.ReportsExportRequest = ReportsExportRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsExportResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsExportReply As ReportsExportReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportsExportReply As ReportsExportReply)
        MyBase.New
        ' The header and reply are independent fields, and this constructor accepts either as
        ' Nothing without checks, so code reading a response cannot assume both are present.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsExportReply = ReportsExportReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGenerateReportModelRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGenerateReportModelRequest As ReportsGenerateReportModelRequest
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportsGenerateReportModelRequest As ReportsGenerateReportModelRequest)
        MyBase.New
        ' Wraps a ReportsGenerateReportModelRequest as the single body member at Order 0.
        Me.ReportsGenerateReportModelRequest = ReportsGenerateReportModelRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGenerateReportModelResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGenerateReportModelReply As ReportsGenerateReportModelReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportsGenerateReportModelReply As ReportsGenerateReportModelReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsGenerateReportModelReply = ReportsGenerateReportModelReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetDataSourceRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetDataSourceRequest As ReportsGetDataSourceRequest
    
    '''<remarks/>
    Public Sub New()
        ' An empty wrapper for ReportsGetDataSourceRequest, a payload type that declares no
        ' members of its own beyond those of ServiceRequest.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportsGetDataSourceRequest As ReportsGetDataSourceRequest)
        MyBase.New
        Me.ReportsGetDataSourceRequest = ReportsGetDataSourceRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetDataSourceResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetDataSourceReply As ReportsGetDataSourceReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportsGetDataSourceReply As ReportsGetDataSourceReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' The reply goes into the body at Order 0, and the header field holds whatever
        ' ResponseErrorHeader was supplied with it.
        Me.ReportsGetDataSourceReply = ReportsGetDataSourceReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportParametersRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportParametersRequest As ReportsGetReportParametersRequest
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportsGetReportParametersRequest As ReportsGetReportParametersRequest)
        MyBase.New
        ' Me. again selects the field over the parameter of the same name, as it does in every
        ' wrapper constructor here.
        Me.ReportsGetReportParametersRequest = ReportsGetReportParametersRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportParametersResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportParametersReply As ReportsGetReportParametersReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportsGetReportParametersReply As ReportsGetReportParametersReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsGetReportParametersReply = ReportsGetReportParametersReply
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportSpecRequest1
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportSpecRequest As ReportsGetReportSpecRequest
    
    '''<remarks/>
    Public Sub New()
        ' Leaves the body member as Nothing; a ReportsGetReportSpecRequest carrying the ID and
        ' optional HistoryID must be assigned for the body to hold one.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ReportsGetReportSpecRequest As ReportsGetReportSpecRequest)
        MyBase.New
        Me.ReportsGetReportSpecRequest = ReportsGetReportSpecRequest
    End Sub
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportSpecResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageHeaderAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportSpecReply As ReportsGetReportSpecReply
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ReportsGetReportSpecReply As ReportsGetReportSpecReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' Like each response wrapper, this one pairs one header field with one body member, and
        ' both are set either through this constructor or by assigning the fields directly.
        Me.ReportsGetReportSpecReply = ReportsGetReportSpecReply
    End Sub
End Class
