
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationGetPromptReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing field for PromptText. It stays Nothing until set, and while it is Nothing the
    ''' serializer writes no PromptText element at all rather than an empty one.
    ''' </summary>
    Private promptTextField As String
    
    ''' <summary>
    ''' Backing field for TimeOutSeconds, with no initializer and no DefaultValue on the property. A
    ''' reply built in code therefore carries 0, and that 0 is still written as an element.
    ''' RecordOperationSpec.TimeOutSeconds works differently: it starts at 120 and is left out of
    ''' the XML at that value.
    ''' </summary>
    Private timeOutSecondsField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PromptText() As String
        Get
            Return Me.promptTextField
        End Get
        Set
            ' Each setter in these classes assigns the field first and raises the event second. A
            ' PropertyChanged handler that reads the property back therefore sees the new value.
            ' The event fires even when the new value equals the old one, because no comparison is
            ' made.
            Me.promptTextField = value
            ' The name is a string literal. If the property is renamed without updating this
            ' argument, bound listeners keep watching a name that is never raised.
            Me.RaisePropertyChanged("PromptText")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property TimeOutSeconds() As Integer
        Get
            Return Me.timeOutSecondsField
        End Get
        Set
            Me.timeOutSecondsField = value
            Me.RaisePropertyChanged("TimeOutSeconds")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by each setter in this class, with the setter's property name as the argument.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The single raise point the setters share. RaiseEvent does nothing when no handler is
    ''' attached. Objects that XmlSerializer creates have no listeners while their setters are being
    ''' called, so filling them during deserialization raises nothing observable.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender is Me, so one handler attached to several replies can tell which instance
        ' changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This and the other reference-typed fields below stay Nothing until set. A Nothing value is
    ''' omitted from the output, and an element absent on input leaves the field Nothing.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Guid is a value type, so RecordOperationID has no "absent" state. It is written on every
    ''' serialization, even when it was never assigned.
    ''' </summary>
    Private recordOperationIDField As System.Guid
    
    ''' <summary>
    ''' Holds the FormMetaData graph that is written as the third child element, after Name and
    ''' RecordOperationID.
    ''' </summary>
    Private parameterDefinitionField As FormMetaData
    
    ''' <summary>
    ''' ContextInformation's own type namespace differs from this reply's. The Context element name
    ''' still takes the reply's namespace, because member elements are named in the declaring type's
    ''' namespace. Only the element's contents follow ContextInformation's mapping.
    ''' </summary>
    Private contextField As ContextInformation
    
    ''' <summary>
    ''' Embeds the whole RecordOperationSpec as the fifth element. The spec's record-operation,
    ''' page-definition and common-types namespaces therefore all appear nested inside this reply.
    ''' </summary>
    Private recordOperationSpecField As RecordOperationSpec
    
    ''' <summary>
    ''' This initializer must stay equal to the DefaultValue on ImplementationType. The serializer
    ''' omits the attribute when the value equals SP, and a reader that finds no attribute keeps the
    ''' initializer. If the two ever disagreed, an SP value would read back as whatever the
    ''' initializer held.
    ''' </summary>
    Private implementationTypeField As CatalogImplementationType = CatalogImplementationType.SP
    
    ''' <summary>
    ''' Same pairing as above: False is both the initial value and the DefaultValue, so HasAppUser
    ''' appears in the XML only as HasAppUser="true".
    ''' </summary>
    Private hasAppUserField As Boolean = False
    
    ''' <summary>
    ''' TSLong has no DefaultValue, so it is written on every serialization, as 0 when never set. An
    ''' absent attribute on input leaves it at 0.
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
    Public Property RecordOperationID() As System.Guid
        Get
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ParameterDefinition() As FormMetaData
        Get
            Return Me.parameterDefinitionField
        End Get
        Set
            Me.parameterDefinitionField = value
            Me.RaisePropertyChanged("ParameterDefinition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Context() As ContextInformation
        Get
            Return Me.contextField
        End Get
        Set
            Me.contextField = value
            Me.RaisePropertyChanged("Context")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property RecordOperationSpec() As RecordOperationSpec
        Get
            Return Me.recordOperationSpecField
        End Get
        Set
            Me.recordOperationSpecField = value
            Me.RaisePropertyChanged("RecordOperationSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CatalogImplementationType.SP)>  _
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
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ContextInformation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ContextInformation carries only two XML attributes and no child elements. Both attributes
    ''' are unqualified, so they are written without a namespace prefix even though the type lives
    ''' in bb_dorvetec_commontypes.
    ''' </summary>
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' A Nothing value leaves its attribute out entirely, while an empty string is written as an
    ''' empty attribute. Readers can therefore tell "not given" (Nothing) from "given empty" ("").
    ''' </summary>
    Private recordIDParameterField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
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
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordIDParameter() As String
        Get
            Return Me.recordIDParameterField
        End Get
        Set
            Me.recordIDParameterField = value
            Me.RaisePropertyChanged("RecordIDParameter")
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
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Partial Public Class RecordOperationSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' The child elements of a RecordOperationSpec are written in Order 0 to 5: ResourceFile, then
    ''' the SPRecord or CLRRecord choice, Prompt, AlterExistingPages, Parameters and PostAction.
    ''' Every other property declared in this class maps to an attribute on the same element.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Holds either an SPRecordOperationImplementation or a CLRRecordOperationImplementation. On
    ''' output, the runtime type picks the element name: SPRecord for the first, CLRRecord for the
    ''' second. On input, the element name picks which class is created. Any other type placed here
    ''' makes serialization throw, because only these two mappings exist.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Optional. When Nothing, no Prompt element is written, and Prompt is read back as Nothing.
    ''' </summary>
    Private promptField As Prompt
    
    ''' <summary>
    ''' AlterExistingPages is written and matched in the bb_dorvetec_pagedefinition namespace, not
    ''' in this type's bb_dorvetec_recordoperation namespace. An element in any other namespace is
    ''' not bound to this property.
    ''' </summary>
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    ''' <summary>
    ''' Written as the fifth child element, after AlterExistingPages, which sits in its own
    ''' namespace.
    ''' </summary>
    Private parametersField As RecordOperationParameters
    
    ''' <summary>
    ''' PostAction has the same ComponentIdentifier type as ResourceFile. Only the element name
    ''' (PostAction versus ResourceFile) tells the two apart in the XML, so swapping the property
    ''' names would swap their meaning on reading.
    ''' </summary>
    Private postActionField As ComponentIdentifier
    
    ''' <summary>
    ''' A string attribute with no default. Nothing omits it, and an absent attribute reads back as
    ''' Nothing.
    ''' </summary>
    Private recordTypeField As String
    
    ''' <summary>
    ''' OperationType is an enum attribute with no DefaultValue. It is therefore written on every
    ''' serialization, whether or not it was assigned.
    ''' </summary>
    Private operationTypeField As RecordOperationType
    
    ''' <summary>
    ''' Paired with DefaultValue(120) on TimeOutSeconds. For example, a spec with a timeout of 120
    ''' writes no TimeOutSeconds attribute, and reading it back leaves this field at 120. A spec
    ''' with 300 writes TimeOutSeconds="300". If only one of the two numbers were changed, say the
    ''' initializer to 60, a stored 120 would be omitted on output and silently read back as 60.
    ''' </summary>
    Private timeOutSecondsField As Integer = 120
    
    ''' <summary>
    ''' The initializer and the DefaultValue are both True, so HasID appears in the XML only as
    ''' HasID="false".
    ''' </summary>
    Private hasIDField As Boolean = true
    
    ''' <summary>
    ''' Unlike the other attributes here, SecurityUIFolder is namespace-qualified in
    ''' bb_dorvetec_commontypes. It is written with a namespace prefix, and an unprefixed
    ''' SecurityUIFolder attribute is not bound to it.
    ''' </summary>
    Private securityUIFolderField As String
    
    ''' <summary>
    ''' Same rule as HasID: True is both the initial value and the default, so only False is ever
    ''' written.
    ''' </summary>
    Private securityUIDisplayFeatureField As Boolean = true
    
    ''' <summary>
    ''' False is both the initial value and the default, so BPSecurityIDIsParameterSetID is written
    ''' only when True.
    ''' </summary>
    Private bPSecurityIDIsParameterSetIDField As Boolean = false
    
    ''' <summary>
    ''' Follows the same False-default pairing as BPSecurityIDIsParameterSetID and is written only
    ''' when True.
    ''' </summary>
    Private bPSecurityIDIsStatusIDField As Boolean = false
    
    ''' <summary>
    ''' Starts as an empty string, matching DefaultValue(""), so an empty override is not written. A
    ''' Nothing value is also not written. A spec holding Nothing therefore reads back holding "",
    ''' never Nothing.
    ''' </summary>
    Private nameUIOverrideField As String = ""
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SPRecord", GetType(SPRecordOperationImplementation), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("CLRRecord", GetType(CLRRecordOperationImplementation), Order:=1)>  _
    Public Property Item() As Object
        Get
            ' The getter returns whichever implementation object was last assigned or read.
            ' Callers must test its type to know which kind they hold.
            Return Me.itemField
        End Get
        Set
            ' The setter accepts any Object. The type check against the two element mappings
            ' happens only later, when the spec is serialized.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Prompt() As Prompt
        Get
            Return Me.promptField
        End Get
        Set
            Me.promptField = value
            Me.RaisePropertyChanged("Prompt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition", Order:=3)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Parameters() As RecordOperationParameters
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property PostAction() As ComponentIdentifier
        Get
            Return Me.postActionField
        End Get
        Set
            Me.postActionField = value
            Me.RaisePropertyChanged("PostAction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property OperationType() As RecordOperationType
        Get
            Return Me.operationTypeField
        End Get
        Set
            Me.operationTypeField = value
            Me.RaisePropertyChanged("OperationType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(120)>  _
    Public Property TimeOutSeconds() As Integer
        Get
            Return Me.timeOutSecondsField
        End Get
        Set
            Me.timeOutSecondsField = value
            Me.RaisePropertyChanged("TimeOutSeconds")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property HasID() As Boolean
        Get
            Return Me.hasIDField
        End Get
        Set
            Me.hasIDField = value
            Me.RaisePropertyChanged("HasID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute([Namespace]:="bb_dorvetec_commontypes", Form:=System.Xml.Schema.XmlSchemaForm.Qualified)>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BPSecurityIDIsParameterSetID() As Boolean
        Get
            Return Me.bPSecurityIDIsParameterSetIDField
        End Get
        Set
            Me.bPSecurityIDIsParameterSetIDField = value
            Me.RaisePropertyChanged("BPSecurityIDIsParameterSetID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BPSecurityIDIsStatusID() As Boolean
        Get
            Return Me.bPSecurityIDIsStatusIDField
        End Get
        Set
            Me.bPSecurityIDIsStatusIDField = value
            Me.RaisePropertyChanged("BPSecurityIDIsStatusID")
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Public Class CLRRecordOperationImplementation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps one CLRCatalogImplementation in a CLRRecordOperation child element. A CLRRecord
    ''' element inside a spec therefore holds that single child, or nothing when this field is
    ''' Nothing.
    ''' </summary>
    Private cLRRecordOperationField As CLRCatalogImplementation
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CLRRecordOperation() As CLRCatalogImplementation
        Get
            Return Me.cLRRecordOperationField
        End Get
        Set
            Me.cLRRecordOperationField = value
            Me.RaisePropertyChanged("CLRRecordOperation")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Public Class SPRecordOperationImplementation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declared as SPCatalogImplementation, which lists SPUpdateDataForm through XmlInclude. An
    ''' SPUpdateDataForm assigned here is written with an xsi:type marker, and a reader uses that
    ''' marker to rebuild the derived class instead of the base.
    ''' </summary>
    Private sPOperationImplementationField As SPCatalogImplementation
    
    ''' <summary>
    ''' Optional second element. When Nothing, only SPOperationImplementation is written inside the
    ''' SPRecord element.
    ''' </summary>
    Private expectedOperationDBExceptionsField As ExpectedDBExceptions
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SPOperationImplementation() As SPCatalogImplementation
        Get
            Return Me.sPOperationImplementationField
        End Get
        Set
            Me.sPOperationImplementationField = value
            Me.RaisePropertyChanged("SPOperationImplementation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ExpectedOperationDBExceptions() As ExpectedDBExceptions
        Get
            Return Me.expectedOperationDBExceptionsField
        End Get
        Set
            Me.expectedOperationDBExceptionsField = value
            Me.RaisePropertyChanged("ExpectedOperationDBExceptions")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SPUpdateDataForm))>  _
Public Class SPCatalogImplementation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The XmlInclude on this class lets any member declared as SPCatalogImplementation hold an
    ''' SPUpdateDataForm. CreateProcedureSQL is a child element rather than an attribute, and
    ''' characters such as &lt; and &amp; in it are escaped by the serializer on output.
    ''' </summary>
    Private createProcedureSQLField As String
    
    ''' <summary>
    ''' SPName is written as an attribute on the same element that contains CreateProcedureSQL.
    ''' Nothing omits it.
    ''' </summary>
    Private sPNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateProcedureSQL() As String
        Get
            Return Me.createProcedureSQLField
        End Get
        Set
            Me.createProcedureSQLField = value
            Me.RaisePropertyChanged("CreateProcedureSQL")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SPName() As String
        Get
            Return Me.sPNameField
        End Get
        Set
            Me.sPNameField = value
            Me.RaisePropertyChanged("SPName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Kept Protected because SPUpdateDataForm's setter calls it. In Visual Basic, only the
    ''' declaring class can use RaiseEvent on an event, so this method is the subclass's only route
    ''' to PropertyChanged.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class SPUpdateDataForm
    Inherits SPCatalogImplementation
    
    ''' <summary>
    ''' Adds one element after the inherited members. Base-class members are written before derived
    ''' ones, so ExpectedDBExceptions follows CreateProcedureSQL even though both carry Order 0.
    ''' </summary>
    Private expectedDBExceptionsField As ExpectedDBExceptions
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExpectedDBExceptions() As ExpectedDBExceptions
        Get
            Return Me.expectedDBExceptionsField
        End Get
        Set
            Me.expectedDBExceptionsField = value
            ' Raises through the base class's Protected method. Listeners therefore subscribe to
            ' the single PropertyChanged event declared on SPCatalogImplementation.
            Me.RaisePropertyChanged("ExpectedDBExceptions")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ExpectedDBExceptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlArray turns this array into a Constraints wrapper element with one Constraint element per
    ''' item. A Nothing array omits the wrapper, and an empty array writes an empty wrapper that
    ''' reads back as a zero-length array. Because IsNullable is False, a Nothing entry is skipped
    ''' rather than written as nil. A three-slot array with one Nothing entry therefore reads back
    ''' as two items.
    ''' </summary>
    Private constraintsField() As ConstraintDescriptor
    
    ''' <summary>
    ''' Wrapped the same way as Constraints. Each item, however, is written under the element name
    ''' Exception, not under its class name.
    ''' </summary>
    Private customExceptionsField() As CustomExceptionDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Constraint", IsNullable:=false)>  _
    Public Property Constraints() As ConstraintDescriptor()
        Get
            Return Me.constraintsField
        End Get
        Set
            Me.constraintsField = value
            Me.RaisePropertyChanged("Constraints")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Exception", IsNullable:=false)>  _
    Public Property CustomExceptions() As CustomExceptionDescriptor()
        Get
            Return Me.customExceptionsField
        End Get
        Set
            Me.customExceptionsField = value
            Me.RaisePropertyChanged("CustomExceptions")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class ConstraintDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' CustomErrorMsg is the only child element of ConstraintDescriptor. Name, Field, Type and
    ''' Instance are attributes on the Constraint element that holds it.
    ''' </summary>
    Private customErrorMsgField As String
    
    Private nameField As String
    
    Private fieldField As String
    
    ''' <summary>
    ''' An enum attribute with no DefaultValue, so Type is written for every constraint.
    ''' </summary>
    Private typeField As ConstraintType
    
    ''' <summary>
    ''' 0 is both the initializer and the DefaultValue, so Instance appears only when non-zero.
    ''' Nothing here limits its range, and a negative number is written like any other.
    ''' </summary>
    Private instanceField As Integer = 0
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CustomErrorMsg() As String
        Get
            Return Me.customErrorMsgField
        End Get
        Set
            Me.customErrorMsgField = value
            Me.RaisePropertyChanged("CustomErrorMsg")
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
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
            Me.RaisePropertyChanged("Field")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Type() As ConstraintType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Instance() As Integer
        Get
            Return Me.instanceField
        End Get
        Set
            Me.instanceField = value
            Me.RaisePropertyChanged("Instance")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class CustomExceptionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Mirrors ConstraintDescriptor: CustomErrorMsg is the one child element, and the remaining
    ''' members are attributes on the Exception element. Field and SearchText are stored exactly as
    ''' given, with no checks.
    ''' </summary>
    Private customErrorMsgField As String
    
    Private fieldField As String
    
    Private searchTextField As String
    
    ''' <summary>
    ''' Paired with DefaultValue(0), so ErrorCode is written only when non-zero. An absent attribute
    ''' reads back as 0.
    ''' </summary>
    Private errorCodeField As Integer = 0
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CustomErrorMsg() As String
        Get
            Return Me.customErrorMsgField
        End Get
        Set
            Me.customErrorMsgField = value
            Me.RaisePropertyChanged("CustomErrorMsg")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchText() As String
        Get
            Return Me.searchTextField
        End Get
        Set
            Me.searchTextField = value
            Me.RaisePropertyChanged("SearchText")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ErrorCode() As Integer
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
            Me.RaisePropertyChanged("ErrorCode")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_recordoperation")>  _
Public Class Prompt
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds either a CLRCatalogImplementation, written as CLRPrompt, or a StandardPrompt, written
    ''' as StandardPrompt. The runtime type picks the element name on output, and the element name
    ''' picks the class on input. A CLRCatalogImplementation used here and one inside
    ''' CLRRecordOperationImplementation share a type but appear under different element names.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CLRPrompt", GetType(CLRCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("StandardPrompt", GetType(StandardPrompt), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            ' Any Object is accepted at assignment. An object of neither mapped type fails only
            ' when the Prompt is serialized.
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
