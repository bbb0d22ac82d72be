' Data contracts for replies from a web service that queues general-purpose emails, reports a
' job's status, reports the mail configuration, and serves simple data lists and their metadata.
' Each class is a plain property bag that XmlSerializer fills from, or writes to, the service's
' XML namespace, using each member's Order, attribute and default-value marks. Every property
' setter stores its value and then raises PropertyChanged with the property's own name, so UI
' bindings can watch any instance. The replies only hold data: nothing here calls the service,
' checks values or links one reply to another, apart from two replies that embed other types as
' child elements.
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Reply to a queue-an-email request: the queue entry's ID, whether it is already being processed,
''' and a status ID. The attribute block sets the XML namespace every element is read and written
''' in, lets the type be serialized by the runtime, and makes the debugger step over its accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendGeneralPurposeEmailReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' With no initializer, a Guid that is missing from the XML stays Guid.Empty, so a caller
    ''' cannot tell an absent ID from an empty one.
    ''' </summary>
    Private emailQueueIDField As System.Guid
    
    Private isInProcessingQueueField As Boolean
    
    Private emailStatusIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property EmailQueueID() As System.Guid
        Get
            Return Me.emailQueueIDField
        End Get
        Set
            ' The setter stores the value first and raises the event second, so a handler that
            ' reads the property back gets the new value.
            Me.emailQueueIDField = value
            ' The event is raised on every assignment, even when the new value equals the old one,
            ' and this includes each assignment XmlSerializer makes while reading a reply.
            Me.RaisePropertyChanged("EmailQueueID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property IsInProcessingQueue() As Boolean
        Get
            ' Order:=0..2 on these elements fixes their sequence in the XML; XmlSerializer expects
            ' the elements in that order when reading and writes them in it.
            Return Me.isInProcessingQueueField
        End Get
        Set
            Me.isInProcessingQueueField = value
            Me.RaisePropertyChanged("IsInProcessingQueue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EmailStatusID() As System.Guid
        Get
            Return Me.emailStatusIDField
        End Get
        Set
            Me.emailStatusIDField = value
            Me.RaisePropertyChanged("EmailStatusID")
        End Set
    End Property
    
    ''' <summary>
    ''' Implements INotifyPropertyChanged; VB stores subscribers in the hidden PropertyChangedEvent
    ''' field that RaisePropertyChanged reads.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared by all setters of this class; Protected, so a derived class can raise the event for
    ''' its own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate to a local means that a handler removed on another thread, between
        ' the test and the call, cannot leave a null delegate to invoke.
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the field is Nothing, and the method then does nothing.
        If (Not (propertyChangedHandler) Is Nothing) Then
            ' The sender is this instance and the argument carries the property name exactly as
            ' the setter passed it; a binding matches on that string, so it must stay equal to the
            ' property's name.
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ServerEmailJobStatusData
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Status snapshot of one email job, embedded in GetGeneralPurposeEmailStatusReply and written
    ''' as ten child elements in Order 0 to 9.
    ''' </summary>
    Private externalJobIdentifierField As System.Guid
    
    ''' <summary>
    ''' JobStatus and ClientStatus are bare Integers; no enum in this file maps their values, so
    ''' their meaning comes from the service.
    ''' </summary>
    Private jobStatusField As Integer
    
    ''' <summary>
    ''' Date fields have no initializer; when the element is absent they stay at Date.MinValue
    ''' rather than being Nothing.
    ''' </summary>
    Private dateModifiedField As Date
    
    ''' <summary>
    ''' RequestedSent and ActualSent are separate counts the service fills; for example, 10
    ''' requested and 7 actual would leave 3 not reported as sent, though nothing here compares
    ''' them.
    ''' </summary>
    Private requestedSentField As Integer
    
    Private actualSentField As Integer
    
    Private statusIdField As System.Guid
    
    Private clientStatusField As Integer
    
    ''' <summary>
    ''' As a reference type with no initializer, AdditionalData is Nothing when absent, and
    ''' XmlSerializer writes no element for it while it is Nothing.
    ''' </summary>
    Private additionalDataField As String
    
    ''' <summary>
    ''' ExistsInQueue defaults to False when absent, so a missing element reads the same as an
    ''' explicit false.
    ''' </summary>
    Private existsInQueueField As Boolean
    
    Private dateAddedToQueueField As Date
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExternalJobIdentifier() As System.Guid
        Get
            Return Me.externalJobIdentifierField
        End Get
        Set
            Me.externalJobIdentifierField = value
            Me.RaisePropertyChanged("ExternalJobIdentifier")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property JobStatus() As Integer
        Get
            Return Me.jobStatusField
        End Get
        Set
            Me.jobStatusField = value
            Me.RaisePropertyChanged("JobStatus")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DateModified() As Date
        Get
            Return Me.dateModifiedField
        End Get
        Set
            Me.dateModifiedField = value
            Me.RaisePropertyChanged("DateModified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property RequestedSent() As Integer
        Get
            Return Me.requestedSentField
        End Get
        Set
            Me.requestedSentField = value
            Me.RaisePropertyChanged("RequestedSent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ActualSent() As Integer
        Get
            Return Me.actualSentField
        End Get
        Set
            Me.actualSentField = value
            Me.RaisePropertyChanged("ActualSent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property StatusId() As System.Guid
        Get
            Return Me.statusIdField
        End Get
        Set
            Me.statusIdField = value
            Me.RaisePropertyChanged("StatusId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ClientStatus() As Integer
        Get
            Return Me.clientStatusField
        End Get
        Set
            Me.clientStatusField = value
            Me.RaisePropertyChanged("ClientStatus")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property AdditionalData() As String
        Get
            Return Me.additionalDataField
        End Get
        Set
            Me.additionalDataField = value
            Me.RaisePropertyChanged("AdditionalData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ExistsInQueue() As Boolean
        Get
            Return Me.existsInQueueField
        End Get
        Set
            Me.existsInQueueField = value
            Me.RaisePropertyChanged("ExistsInQueue")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property DateAddedToQueue() As Date
        Get
            Return Me.dateAddedToQueueField
        End Get
        Set
            Me.dateAddedToQueueField = value
            Me.RaisePropertyChanged("DateAddedToQueue")
        End Set
    End Property
    
    ''' <summary>
    ''' The event and raiser below repeat the first class's pattern; each class keeps its own
    ''' subscriber list.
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
Public Class GetGeneralPurposeEmailStatusReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply to a status query, carrying one ServerEmailJobStatusData as a child element; when that
    ''' element is missing the property stays Nothing, so callers should test it before reading its
    ''' fields.
    ''' </summary>
    Private emailJobStatusField As ServerEmailJobStatusData
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property EmailJobStatus() As ServerEmailJobStatusData
        Get
            Return Me.emailJobStatusField
        End Get
        Set
            ' Only replacing the whole status object raises EmailJobStatus here; changes made
            ' inside the embedded object raise that object's own event and do not reach
            ' subscribers of this reply.
            Me.emailJobStatusField = value
            Me.RaisePropertyChanged("EmailJobStatus")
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
Public Class EmailSendToAppUserReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply to a send-to-app-user request; the field initializer matches DefaultValue(false), so
    ''' an unset reply and one read from XML without this element agree, and XmlSerializer omits the
    ''' element while the value is False.
    ''' </summary>
    Private emailNotSentField As Boolean = false
    
    ''' <summary>
    ''' Starts at EmailNotSentReason.None; DefaultValue(0) on the property is what XmlSerializer
    ''' compares against when it decides whether to omit the element.
    ''' </summary>
    Private emailNotSentReasonCodeField As EmailNotSentReason = EmailNotSentReason.None
    
    ''' <summary>
    ''' Free text with no default; it is Nothing unless the service sends it, whatever EmailNotSent
    ''' holds.
    ''' </summary>
    Private emailNotSentReasonTextField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EmailNotSent() As Boolean
        Get
            Return Me.emailNotSentField
        End Get
        Set
            Me.emailNotSentField = value
            Me.RaisePropertyChanged("EmailNotSent")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property EmailNotSentReasonCode() As EmailNotSentReason
        Get
            Return Me.emailNotSentReasonCodeField
        End Get
        Set
            Me.emailNotSentReasonCodeField = value
            Me.RaisePropertyChanged("EmailNotSentReasonCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EmailNotSentReasonText() As String
        Get
            Return Me.emailNotSentReasonTextField
        End Get
        Set
            Me.emailNotSentReasonTextField = value
            Me.RaisePropertyChanged("EmailNotSentReasonText")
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
Public Class EmailGetDbMailConfigInfoReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply holding a single flag for the mail configuration; with DefaultValue(false), a False
    ''' value is not written, and an absent element reads back as False.
    ''' </summary>
    Private emailSettingsEnabledField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property EmailSettingsEnabled() As Boolean
        Get
            Return Me.emailSettingsEnabledField
        End Get
        Set
            Me.emailSettingsEnabledField = value
            Me.RaisePropertyChanged("EmailSettingsEnabled")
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
Public Class SimpleDataListResultRow
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One row of a simple data list: a Value plus optional Label, Description and ImageKey, as
    ''' four elements in Order 0 to 3.
    ''' </summary>
    Private valueField As String
    
    ''' <summary>
    ''' Label, Description and ImageKey start as "" and carry DefaultValue(""), so an empty string
    ''' is not written, and a missing element reads back as "", never Nothing.
    ''' </summary>
    Private labelField As String = ""
    
    Private descriptionField As String = ""
    
    Private imageKeyField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As String
        Get
            ' Value has no initializer or default, so unlike the other three it is Nothing when
            ' its element is absent.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ImageKey() As String
        Get
            Return Me.imageKeyField
        End Get
        Set
            Me.imageKeyField = value
            Me.RaisePropertyChanged("ImageKey")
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
Public Class SimpleDataListLoadReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply to a load request for a simple data list; Rows is written as an array element whose
    ''' items are each named "r", e.g. two rows give a Rows element with two r children.
    ''' </summary>
    Private rowsField() As SimpleDataListResultRow
    
    Private valueDataTypeField As FormFieldDataType
    
    ''' <summary>
    ''' HasLabel, HasTranslationFunction and DefaultImageKey are XML attributes on the reply element
    ''' rather than child elements; each is left out when it equals its default, so HasLabel appears
    ''' only as HasLabel="true".
    ''' </summary>
    Private hasLabelField As Boolean = false
    
    Private hasTranslationFunctionField As Boolean = false
    
    ''' <summary>
    ''' DefaultImageKey starts as ""; nothing in this class applies it to rows whose ImageKey is "".
    ''' </summary>
    Private defaultImageKeyField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As SimpleDataListResultRow()
        Get
            Return Me.rowsField
        End Get
        Set
            ' Replacing the array raises Rows, but changing an element in place does not, so a
            ' binding sees per-row changes only through each row's own event.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ValueDataType() As FormFieldDataType
        Get
            Return Me.valueDataTypeField
        End Get
        Set
            Me.valueDataTypeField = value
            Me.RaisePropertyChanged("ValueDataType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasLabel() As Boolean
        Get
            Return Me.hasLabelField
        End Get
        Set
            Me.hasLabelField = value
            Me.RaisePropertyChanged("HasLabel")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasTranslationFunction() As Boolean
        Get
            Return Me.hasTranslationFunctionField
        End Get
        Set
            Me.hasTranslationFunctionField = value
            Me.RaisePropertyChanged("HasTranslationFunction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DefaultImageKey() As String
        Get
            Return Me.defaultImageKeyField
        End Get
        Set
            Me.defaultImageKeyField = value
            Me.RaisePropertyChanged("DefaultImageKey")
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
Public Class SimpleDataListGetTranslationReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply holding one translated string; it is Nothing when the element is absent.
    ''' </summary>
    Private translationField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Translation() As String
        Get
            Return Me.translationField
        End Get
        Set
            Me.translationField = value
            Me.RaisePropertyChanged("Translation")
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
Public Class SimpleDataListGetMetaDataReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply describing a simple data list: name, ID, parameter definition and list spec as
    ''' elements, then three XML attributes.
    ''' </summary>
    Private nameField As String
    
    Private dataListIDField As System.Guid
    
    Private parameterDefinitionField As FormMetaData
    
    Private simpleDataListSpecField As SimpleDataListSpec
    
    ''' <summary>
    ''' ImplementationType starts as CatalogImplementationType.SP, and DefaultValue(0) is what
    ''' XmlSerializer compares against when deciding to omit the attribute.
    ''' </summary>
    Private implementationTypeField As CatalogImplementationType = CatalogImplementationType.SP
    
    ''' <summary>
    ''' HasAppUser defaults to False and is written as an attribute only when True.
    ''' </summary>
    Private hasAppUserField As Boolean = false
    
    ''' <summary>
    ''' TSLong has no DefaultValue, so it is always written as an attribute, and reads back as 0
    ''' when missing.
    ''' </summary>
    Private tSLongField As Long
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ParameterDefinition() As FormMetaData
        Get
            ' ParameterDefinition and SimpleDataListSpec are child objects of types defined
            ' elsewhere; each is Nothing when its element is missing.
            Return Me.parameterDefinitionField
        End Get
        Set
            Me.parameterDefinitionField = value
            Me.RaisePropertyChanged("ParameterDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SimpleDataListSpec() As SimpleDataListSpec
        Get
            Return Me.simpleDataListSpecField
        End Get
        Set
            Me.simpleDataListSpecField = value
            Me.RaisePropertyChanged("SimpleDataListSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ImplementationType() As CatalogImplementationType
        Get
            Return Me.implementationTypeField
        End Get
        Set
            Me.implementationTypeField = value
            Me.RaisePropertyChanged("ImplementationType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HasAppUser() As Boolean
        Get
            Return Me.hasAppUserField
        End Get
        Set
            Me.hasAppUserField = value
            Me.RaisePropertyChanged("HasAppUser")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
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
Public Class DataListLoadMoreReply
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reply to a request for more rows of a data list: the rows, a flag marking that the data can
    ''' no longer be served, and an untyped XML element.
    ''' </summary>
    Private rowsField() As DataListResultRow
    
    ''' <summary>
    ''' DataNoLongerAvailable starts False and is written only when True, so a reply without the
    ''' element reads as data still available.
    ''' </summary>
    Private dataNoLongerAvailableField As Boolean = false
    
    ''' <summary>
    ''' XmlResults keeps an XmlElement as it came, with no mapping to a typed class, so callers must
    ''' read its nodes themselves.
    ''' </summary>
    Private xmlResultsField As System.Xml.XmlElement
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As DataListResultRow()
        Get
            ' Rows items are again named "r" and may not be nil; the array is Nothing when the
            ' Rows element is absent.
            Return Me.rowsField
        End Get
        Set
            ' Assigning a new array raises Rows; appending to or changing the existing array
            ' raises nothing.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DataNoLongerAvailable() As Boolean
        Get
            Return Me.dataNoLongerAvailableField
        End Get
        Set
            Me.dataNoLongerAvailableField = value
            Me.RaisePropertyChanged("DataNoLongerAvailable")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property XmlResults() As System.Xml.XmlElement
        Get
            Return Me.xmlResultsField
        End Get
        Set
            Me.xmlResultsField = value
            Me.RaisePropertyChanged("XmlResults")
        End Set
    End Property
    
    ''' <summary>
    ''' Same event pattern as the other replies, with a subscriber list for this instance only.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called by all three setters; through the local copy it takes, a missing subscriber list
    ''' simply means no notification.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChangedHandler) Is Nothing) Then
            propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
