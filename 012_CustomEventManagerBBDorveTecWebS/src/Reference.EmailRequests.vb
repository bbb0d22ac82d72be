' Defines the request messages a client sends to a web service about global changes, export
' definitions, general-purpose and application-user email, simple and regular data lists, and data
' form web UI checks. Each class inherits ServiceRequest and works as a property bag: a private
' backing field per value, and a property whose setter stores the value and then calls the
' inherited RaisePropertyChanged with the property's name. The XML serialization attributes fix
' each message's wire shape: which members travel as XML attributes and which as ordered child
' elements, which defaults are left out, and the XML namespace they all share. Nothing validates
' values or requires a call order; callers fill in properties and hand the object to the
' serializer.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.ServiceModel


''' <summary>
''' Every class below carries the same attributes. SerializableAttribute allows runtime
''' serialization of the fields, and DebuggerStepThroughAttribute makes the debugger step over these
''' accessors. DesignerCategoryAttribute("code") keeps design tools from opening the class in a
''' designer, and XmlTypeAttribute puts the type in the service's XML namespace. Changing that
''' namespace string on one class changes the qualified name the serializer writes and expects for
''' that type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeSupportsWebUIRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Backing fields hold the state directly, and the properties do no conversion, so exactly what
    ''' is stored is what gets serialized.
    ''' </summary>
    Private idField As System.Guid
    
    Private ignoreCustomComponentField As Boolean
    
    Private isInstanceField As Boolean
    
    ''' <summary>
    ''' Serialized as an XML attribute rather than a child element, so this class has no element
    ''' ordering to maintain. A Guid is a value type and this member has no DefaultValueAttribute,
    ''' so the attribute is written on every serialization, whether or not it was set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' The field is assigned before the notification so that a handler reading ID back sees
            ' the new value. The setter does not compare the old and new values, so assigning the
            ' same value still raises the notification.
            Me.idField = value
            ' The string literal must stay equal to the property name. A rename that misses it
            ' leaves listeners that match on the name unaware of changes.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsInstance() As Boolean
        Get
            Return Me.isInstanceField
        End Get
        Set
            ' IsInstance follows the same rules as ID: a Boolean with no DefaultValueAttribute is
            ' written as true or false every time.
            Me.isInstanceField = value
            Me.RaisePropertyChanged("IsInstance")
        End Set
    End Property
End Class

''' <summary>
''' Carries a single Guid as its only ordered child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeParametersLoadRequest
    Inherits ServiceRequest
    
    Private instanceIDField As System.Guid
    
    ''' <summary>
    ''' Once any element in a class uses Order, XmlSerializer requires every serialized element of
    ''' that class to set Order too. Adding a property here without one makes serializer
    ''' construction fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property InstanceID() As System.Guid
        Get
            Return Me.instanceIDField
        End Get
        Set
            Me.instanceIDField = value
            Me.RaisePropertyChanged("InstanceID")
        End Set
    End Property
End Class

''' <summary>
''' Declares no members of its own, so only content contributed by ServiceRequest travels. It still
''' gets its own XML type name, which is the class name because XmlTypeAttribute sets no TypeName.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeListRequest
    Inherits ServiceRequest
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GlobalChangeInformationRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Carries one Guid, sent as a child element at Order 0.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
End Class

''' <summary>
''' Pairs a whole ExportDefinition object with a Boolean flag, in a fixed element order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing is allowed here. The element is not marked IsNullable, so XmlSerializer then writes
    ''' no ExportDefinition element at all.
    ''' </summary>
    Private exportDefinitionField As ExportDefinition
    
    Private generateViewFormField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExportDefinition() As ExportDefinition
        Get
            Return Me.exportDefinitionField
        End Get
        Set
            Me.exportDefinitionField = value
            Me.RaisePropertyChanged("ExportDefinition")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 puts this flag after ExportDefinition. With no DefaultValueAttribute, false is still
    ''' written explicitly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property GenerateViewForm() As Boolean
        Get
            Return Me.generateViewFormField
        End Get
        Set
            Me.generateViewFormField = value
            Me.RaisePropertyChanged("GenerateViewForm")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionLoadRequest
    Inherits ServiceRequest
    
    Private idField As System.Guid
    
    ''' <summary>
    ''' Initialized to true to match DefaultValueAttribute(true) on LoadQueryNodesUsed.
    ''' XmlSerializer omits the attribute when the value equals that default, and on reading it
    ''' leaves the field untouched when the attribute is absent. A true value therefore round-trips
    ''' as "omitted, then true from the initializer". If the initializer and the attribute
    ''' disagreed, an omitted value would come back as the initializer's value instead of the one
    ''' sent.
    ''' </summary>
    Private loadQueryNodesUsedField As Boolean = true
    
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
    ''' Example: with the value left at true, the XML carries only the ID attribute. Setting it to
    ''' false adds LoadQueryNodesUsed="false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LoadQueryNodesUsed() As Boolean
        Get
            Return Me.loadQueryNodesUsedField
        End Get
        Set
            Me.loadQueryNodesUsedField = value
            Me.RaisePropertyChanged("LoadQueryNodesUsed")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionGetIDByNameRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' A Nothing name produces no element, because the element is not marked IsNullable. An empty
    ''' string produces an empty element.
    ''' </summary>
    Private nameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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

''' <summary>
''' The largest message here: twenty-eight values written as child elements at Order 0 through 27.
''' They cover merge settings, content bodies, sender and reply addresses, receipt and DSN options,
''' scheduling dates and a retry limit. None of the setters checks whether related values are
''' consistent with each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SendGeneralPurposeEmailRequest
    Inherits ServiceRequest
    
    Private uniqueFieldNameField As String
    
    Private emailAddressFieldNameField As String
    
    Private emailDisplayNameFieldNameField As String
    
    Private mergeTokenField As String
    
    ''' <summary>
    ''' Source and Type are raw Integers, not enums, so any Int32 is accepted and serialized
    ''' unchanged. An unset value goes out as 0.
    ''' </summary>
    Private sourceField As Integer
    
    Private typeField As Integer
    
    Private mergeSQLViewIDField As System.Guid
    
    ''' <summary>
    ''' XmlSerializer writes a DataSet through the DataSet's own XML support, which includes its
    ''' schema along with its rows. A Nothing value writes no element.
    ''' </summary>
    Private mergeDataSetField As System.Data.DataSet
    
    Private emailContentHTMLField As String
    
    Private emailContentTextField As String
    
    Private organizationIDField As Integer
    
    Private requestorIDField As Integer
    
    Private requestorField As String
    
    Private jobDescriptionField As String
    
    Private subjectField As String
    
    Private sentFromAddrField As String
    
    Private sentFromDisplayField As String
    
    Private replyToAddrField As String
    
    Private returnReceiptField As Boolean
    
    Private receiptAddrField As String
    
    Private forwardDSNField As Boolean
    
    Private dSNAddrField As String
    
    Private dSNTrackingIDColumnField As String
    
    ''' <summary>
    ''' The four Date fields are value types with no DefaultValueAttribute, so each one is always
    ''' written. A date that was never set goes out as DateTime.MinValue rather than being left out.
    ''' </summary>
    Private executeAfterDateField As Date
    
    Private processAfterDateField As Date
    
    ''' <summary>
    ''' Nullable(Of Integer) makes this the only numeric member of the class that can be left
    ''' without a value.
    ''' </summary>
    Private maxRetryAttemptsField As Integer?
    
    Private consumerStartDateField As Date
    
    Private consumerEndDateField As Date
    
    ''' <summary>
    ''' The Order values fix the element sequence, not the order in which properties are declared.
    ''' Changing an Order value moves that element on the wire, and a new element needs a value that
    ''' places it where intended.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UniqueFieldName() As String
        Get
            Return Me.uniqueFieldNameField
        End Get
        Set
            Me.uniqueFieldNameField = value
            Me.RaisePropertyChanged("UniqueFieldName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property EmailAddressFieldName() As String
        Get
            Return Me.emailAddressFieldNameField
        End Get
        Set
            Me.emailAddressFieldNameField = value
            Me.RaisePropertyChanged("EmailAddressFieldName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EmailDisplayNameFieldName() As String
        Get
            Return Me.emailDisplayNameFieldNameField
        End Get
        Set
            Me.emailDisplayNameFieldNameField = value
            Me.RaisePropertyChanged("EmailDisplayNameFieldName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property MergeToken() As String
        Get
            Return Me.mergeTokenField
        End Get
        Set
            Me.mergeTokenField = value
            Me.RaisePropertyChanged("MergeToken")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Source() As Integer
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
            Me.RaisePropertyChanged("Source")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Type() As Integer
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property MergeSQLViewID() As System.Guid
        Get
            Return Me.mergeSQLViewIDField
        End Get
        Set
            Me.mergeSQLViewIDField = value
            Me.RaisePropertyChanged("MergeSQLViewID")
        End Set
    End Property
    
    ''' <summary>
    ''' The setter keeps the DataSet reference the caller passes. Edits made to that DataSet before
    ''' serialization are therefore included in the request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property MergeDataSet() As System.Data.DataSet
        Get
            Return Me.mergeDataSetField
        End Get
        Set
            Me.mergeDataSetField = value
            Me.RaisePropertyChanged("MergeDataSet")
        End Set
    End Property
    
    ''' <summary>
    ''' The HTML and text bodies are separate elements. Either can be Nothing, in which case it is
    ''' omitted, and this class does not require either one to be set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property EmailContentHTML() As String
        Get
            Return Me.emailContentHTMLField
        End Get
        Set
            Me.emailContentHTMLField = value
            Me.RaisePropertyChanged("EmailContentHTML")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property EmailContentText() As String
        Get
            Return Me.emailContentTextField
        End Get
        Set
            Me.emailContentTextField = value
            Me.RaisePropertyChanged("EmailContentText")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property OrganizationID() As Integer
        Get
            Return Me.organizationIDField
        End Get
        Set
            Me.organizationIDField = value
            Me.RaisePropertyChanged("OrganizationID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property RequestorID() As Integer
        Get
            Return Me.requestorIDField
        End Get
        Set
            Me.requestorIDField = value
            Me.RaisePropertyChanged("RequestorID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property Requestor() As String
        Get
            Return Me.requestorField
        End Get
        Set
            Me.requestorField = value
            Me.RaisePropertyChanged("Requestor")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property JobDescription() As String
        Get
            Return Me.jobDescriptionField
        End Get
        Set
            Me.jobDescriptionField = value
            Me.RaisePropertyChanged("JobDescription")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property SentFromAddr() As String
        Get
            Return Me.sentFromAddrField
        End Get
        Set
            Me.sentFromAddrField = value
            Me.RaisePropertyChanged("SentFromAddr")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property SentFromDisplay() As String
        Get
            Return Me.sentFromDisplayField
        End Get
        Set
            Me.sentFromDisplayField = value
            Me.RaisePropertyChanged("SentFromDisplay")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property ReplyToAddr() As String
        Get
            Return Me.replyToAddrField
        End Get
        Set
            Me.replyToAddrField = value
            Me.RaisePropertyChanged("ReplyToAddr")
        End Set
    End Property
    
    ''' <summary>
    ''' ReturnReceipt has no DefaultValueAttribute, so false is written explicitly. ReceiptAddr is
    ''' its own element and is sent whether or not ReturnReceipt is true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property ReturnReceipt() As Boolean
        Get
            Return Me.returnReceiptField
        End Get
        Set
            Me.returnReceiptField = value
            Me.RaisePropertyChanged("ReturnReceipt")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property ReceiptAddr() As String
        Get
            Return Me.receiptAddrField
        End Get
        Set
            Me.receiptAddrField = value
            Me.RaisePropertyChanged("ReceiptAddr")
        End Set
    End Property
    
    ''' <summary>
    ''' ForwardDSN and DSNAddr are independent in the same way: the flag is always written, and the
    ''' address string is omitted only when it is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
    Public Property ForwardDSN() As Boolean
        Get
            Return Me.forwardDSNField
        End Get
        Set
            Me.forwardDSNField = value
            Me.RaisePropertyChanged("ForwardDSN")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property DSNAddr() As String
        Get
            Return Me.dSNAddrField
        End Get
        Set
            Me.dSNAddrField = value
            Me.RaisePropertyChanged("DSNAddr")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
    Public Property DSNTrackingIDColumn() As String
        Get
            Return Me.dSNTrackingIDColumnField
        End Get
        Set
            Me.dSNTrackingIDColumnField = value
            Me.RaisePropertyChanged("DSNTrackingIDColumn")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
    Public Property ExecuteAfterDate() As Date
        Get
            Return Me.executeAfterDateField
        End Get
        Set
            Me.executeAfterDateField = value
            Me.RaisePropertyChanged("ExecuteAfterDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
    Public Property ProcessAfterDate() As Date
        Get
            Return Me.processAfterDateField
        End Get
        Set
            Me.processAfterDateField = value
            Me.RaisePropertyChanged("ProcessAfterDate")
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true changes how Nothing is handled. Instead of being omitted, it is written as
    ''' an empty element marked xsi:nil="true", and a nil element reads back as Nothing. A value of
    ''' 3 is written as the element containing 3.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=25)>  _
    Public Property MaxRetryAttempts() As System.Nullable(Of Integer)
        Get
            Return Me.maxRetryAttemptsField
        End Get
        Set
            Me.maxRetryAttemptsField = value
            Me.RaisePropertyChanged("MaxRetryAttempts")
        End Set
    End Property
    
    ''' <summary>
    ''' No ordering between ConsumerStartDate and ConsumerEndDate is enforced. An end date earlier
    ''' than the start date is stored and sent unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
    Public Property ConsumerStartDate() As Date
        Get
            Return Me.consumerStartDateField
        End Get
        Set
            Me.consumerStartDateField = value
            Me.RaisePropertyChanged("ConsumerStartDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
    Public Property ConsumerEndDate() As Date
        Get
            Return Me.consumerEndDateField
        End Get
        Set
            Me.consumerEndDateField = value
            Me.RaisePropertyChanged("ConsumerEndDate")
        End Set
    End Property
End Class

''' <summary>
''' Carries one Guid as its only element at Order 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class GetGeneralPurposeEmailStatusRequest
    Inherits ServiceRequest
    
    Private emailStatusIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property EmailStatusID() As System.Guid
        Get
            Return Me.emailStatusIDField
        End Get
        Set
            Me.emailStatusIDField = value
            Me.RaisePropertyChanged("EmailStatusID")
        End Set
    End Property
End Class

''' <summary>
''' Sends two Guids, a subject string, a body string, an importance enum, and a link page Guid with
''' a string context, as elements at Order 0 through 6.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class EmailSendToAppUserRequest
    Inherits ServiceRequest
    
    Private applicationUserIdField As System.Guid
    
    Private lookupUserIdbyConstituentIDField As System.Guid
    
    Private emailSubjectField As String
    
    Private emailBodyField As String
    
    ''' <summary>
    ''' XmlSerializer writes an enum as a member name, so renaming EmailSendImportance members
    ''' changes the XML. An unset field holds the enum's zero value and is always written.
    ''' </summary>
    Private emailImportanceField As EmailSendImportance
    
    Private applicationLinkPageIdField As System.Guid
    
    ''' <summary>
    ''' The context id is a String, unlike the page id. It is therefore omitted when Nothing, while
    ''' the Guid page id is always written.
    ''' </summary>
    Private applicationLinkPageContextIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ApplicationUserId() As System.Guid
        Get
            Return Me.applicationUserIdField
        End Get
        Set
            Me.applicationUserIdField = value
            Me.RaisePropertyChanged("ApplicationUserId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property LookupUserIdbyConstituentID() As System.Guid
        Get
            Return Me.lookupUserIdbyConstituentIDField
        End Get
        Set
            Me.lookupUserIdbyConstituentIDField = value
            Me.RaisePropertyChanged("LookupUserIdbyConstituentID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EmailSubject() As String
        Get
            Return Me.emailSubjectField
        End Get
        Set
            Me.emailSubjectField = value
            Me.RaisePropertyChanged("EmailSubject")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property EmailBody() As String
        Get
            Return Me.emailBodyField
        End Get
        Set
            Me.emailBodyField = value
            Me.RaisePropertyChanged("EmailBody")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property EmailImportance() As EmailSendImportance
        Get
            Return Me.emailImportanceField
        End Get
        Set
            Me.emailImportanceField = value
            Me.RaisePropertyChanged("EmailImportance")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property ApplicationLinkPageId() As System.Guid
        Get
            Return Me.applicationLinkPageIdField
        End Get
        Set
            Me.applicationLinkPageIdField = value
            Me.RaisePropertyChanged("ApplicationLinkPageId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ApplicationLinkPageContextId() As String
        Get
            Return Me.applicationLinkPageContextIdField
        End Get
        Set
            Me.applicationLinkPageContextIdField = value
            Me.RaisePropertyChanged("ApplicationLinkPageContextId")
        End Set
    End Property
End Class

''' <summary>
''' Like GlobalChangeListRequest, declares no members of its own, so only inherited ServiceRequest
''' content travels.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class EmailGetDbMailConfigInfoRequest
    Inherits ServiceRequest
End Class

''' <summary>
''' Names a list by DataListID and DataListName, neither of which this class requires, and adds
''' nested parameter and security-context objects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SimpleDataListLoadRequest
    Inherits ServiceRequest
    
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' Starts as an empty string to match DefaultValueAttribute(""). An empty name is omitted from
    ''' the XML, and because an absent element leaves the field at its initializer, it reads back as
    ''' "" rather than Nothing. A Nothing assigned by the caller is also omitted, so it too reads
    ''' back as "".
    ''' </summary>
    Private dataListNameField As String = ""
    
    ''' <summary>
    ''' Parameters and SecurityContext are nested objects written as child elements at Order 2 and
    ''' 3. Either one is omitted when it is Nothing.
    ''' </summary>
    Private parametersField As DataFormItem
    
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Here and in SimpleDataListGetTranslationRequest, DataListID comes before DataListName, while
    ''' both GetMetaData requests put the name first. Each class's Order values govern only its own
    ''' element sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
End Class

''' <summary>
''' Names a list by ID and name and adds an EntryValue string. DataListName defaults the same way as
''' in SimpleDataListLoadRequest.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SimpleDataListGetTranslationRequest
    Inherits ServiceRequest
    
    Private dataListIDField As System.Guid
    
    Private dataListNameField As String = ""
    
    ''' <summary>
    ''' EntryValue has no initializer and no DefaultValueAttribute. Nothing omits the element and
    ''' reads back as Nothing, unlike DataListName, which reads back as "".
    ''' </summary>
    Private entryValueField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EntryValue() As String
        Get
            Return Me.entryValueField
        End Get
        Set
            Me.entryValueField = value
            Me.RaisePropertyChanged("EntryValue")
        End Set
    End Property
End Class

''' <summary>
''' Puts the list name and ID in elements and sends the spec flag as an XML attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SimpleDataListGetMetaDataRequest
    Inherits ServiceRequest
    
    Private dataListNameField As String = ""
    
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' The false initializer and DefaultValueAttribute(false) agree, so the attribute appears only
    ''' when the value is true. For example, a request asking for the spec carries
    ''' ReturnSimpleDataListSpec="true".
    ''' </summary>
    Private returnSimpleDataListSpecField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    ''' <summary>
    ''' This is an XML attribute mixed with ordered elements. Order applies only to elements, so
    ''' this member needs none.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnSimpleDataListSpec() As Boolean
        Get
            Return Me.returnSimpleDataListSpecField
        End Get
        Set
            Me.returnSimpleDataListSpecField = value
            Me.RaisePropertyChanged("ReturnSimpleDataListSpec")
        End Set
    End Property
End Class

''' <summary>
''' Asks for another range of rows using a range key string, a start index and a row count, plus two
''' flags and sort settings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListLoadMoreRequest
    Inherits ServiceRequest
    
    Private moreRowsRangeKeyField As String
    
    ''' <summary>
    ''' StartRowIndex and NumRows are plain Integers and nothing checks them. Zero or negative
    ''' values are serialized unchanged, an unset value goes out as 0, and a start of 100 with 50
    ''' rows sends exactly those two numbers.
    ''' </summary>
    Private startRowIndexField As Integer
    
    Private numRowsField As Integer
    
    ''' <summary>
    ''' Both flags default to false through the initializer and the attribute together, so each is
    ''' omitted from the XML unless it is set to true.
    ''' </summary>
    Private discardRowsWhenCompleteField As Boolean = false
    
    Private resultsAsXmlField As Boolean = false
    
    ''' <summary>
    ''' SortFieldID is omitted when Nothing. SortDirection, being an enum, is always written and
    ''' holds its zero member when unset.
    ''' </summary>
    Private sortFieldIDField As String
    
    Private sortDirectionField As DataListSortDirection
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MoreRowsRangeKey() As String
        Get
            Return Me.moreRowsRangeKeyField
        End Get
        Set
            Me.moreRowsRangeKeyField = value
            Me.RaisePropertyChanged("MoreRowsRangeKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property StartRowIndex() As Integer
        Get
            Return Me.startRowIndexField
        End Get
        Set
            Me.startRowIndexField = value
            Me.RaisePropertyChanged("StartRowIndex")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property NumRows() As Integer
        Get
            Return Me.numRowsField
        End Get
        Set
            Me.numRowsField = value
            Me.RaisePropertyChanged("NumRows")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DiscardRowsWhenComplete() As Boolean
        Get
            Return Me.discardRowsWhenCompleteField
        End Get
        Set
            Me.discardRowsWhenCompleteField = value
            Me.RaisePropertyChanged("DiscardRowsWhenComplete")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ResultsAsXml() As Boolean
        Get
            Return Me.resultsAsXmlField
        End Get
        Set
            Me.resultsAsXmlField = value
            Me.RaisePropertyChanged("ResultsAsXml")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SortFieldID() As String
        Get
            Return Me.sortFieldIDField
        End Get
        Set
            Me.sortFieldIDField = value
            Me.RaisePropertyChanged("SortFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SortDirection() As DataListSortDirection
        Get
            Return Me.sortDirectionField
        End Get
        Set
            Me.sortDirectionField = value
            Me.RaisePropertyChanged("SortDirection")
        End Set
    End Property
End Class

''' <summary>
''' Mirrors SimpleDataListGetMetaDataRequest, with UseWebUI as an additional Boolean attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListGetMetaDataRequest
    Inherits ServiceRequest
    
    Private dataListNameField As String = ""
    
    Private dataListIDField As System.Guid
    
    Private returnDataListSpecField As Boolean = false
    
    ''' <summary>
    ''' UseWebUI uses the same omit-when-false rule as ReturnDataListSpec. With both left false,
    ''' this class adds no XML attributes of its own.
    ''' </summary>
    Private useWebUIField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnDataListSpec() As Boolean
        Get
            Return Me.returnDataListSpecField
        End Get
        Set
            Me.returnDataListSpecField = value
            Me.RaisePropertyChanged("ReturnDataListSpec")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property UseWebUI() As Boolean
        Get
            Return Me.useWebUIField
        End Get
        Set
            Me.useWebUIField = value
            Me.RaisePropertyChanged("UseWebUI")
        End Set
    End Property
End Class

''' <summary>
''' Every member here travels as an XML attribute, so there is no element order to maintain.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormSupportsWebUIRequest
    Inherits ServiceRequest
    
    Private dataFormInstanceIDField As System.Guid
    
    ''' <summary>
    ''' IgnoreCustomComponent has no DefaultValueAttribute, so it is written as true or false every
    ''' time, as is the DataFormInstanceID Guid.
    ''' </summary>
    Private ignoreCustomComponentField As Boolean
    
    ''' <summary>
    ''' A String rather than a Guid, so it can carry any text. Nothing omits the attribute, while an
    ''' empty string writes an empty attribute.
    ''' </summary>
    Private recordIdOrContextRecordIdField As String
    
    ''' <summary>
    ''' The false initializer matches DefaultValueAttribute(false), so AllowDefaultUI="true" appears
    ''' only when the value is set, and an absent attribute reads back as false.
    ''' </summary>
    Private allowDefaultUIField As Boolean = false
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DataFormInstanceID() As System.Guid
        Get
            Return Me.dataFormInstanceIDField
        End Get
        Set
            Me.dataFormInstanceIDField = value
            Me.RaisePropertyChanged("DataFormInstanceID")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordIdOrContextRecordId() As String
        Get
            Return Me.recordIdOrContextRecordIdField
        End Get
        Set
            Me.recordIdOrContextRecordIdField = value
            Me.RaisePropertyChanged("RecordIdOrContextRecordId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowDefaultUI() As Boolean
        Get
            Return Me.allowDefaultUIField
        End Get
        Set
            ' As with every property here, the notification is raised even when the new value
            ' equals the old one.
            Me.allowDefaultUIField = value
            Me.RaisePropertyChanged("AllowDefaultUI")
        End Set
    End Property
End Class
