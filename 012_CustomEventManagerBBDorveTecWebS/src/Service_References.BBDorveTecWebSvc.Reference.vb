' Defines XML-serializable request messages, each inheriting ServiceRequest, that carry inputs for
' saving and loading data forms, reading form, dashboard and code-table metadata, dropdown lists,
' currency and exchange-rate lookups, credit-card vaulting, country and state lookups,
' configuration data and condition settings. Every property wraps a private backing field, and its
' setter stores the value and then calls RaisePropertyChanged with the property name as a literal
' string. No setter validates input or relates one field to another. XmlElement Order values fix
' the element sequence within each type. Where a DefaultValue attribute is paired with a matching
' field initializer, the XmlSerializer leaves out members still at their default and the
' initializer restores them on read. Option Strict On rejects implicit narrowing conversions and
' late binding throughout.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DataFormSaveRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid is a value type and can never be Nothing, so FormID is always written. FormName, a
    ''' String, is left out of the XML while it is Nothing.
    ''' </summary>
    Private formIDField As System.Guid
    
    ''' <summary>
    ''' Stays Nothing until assigned. A Nothing string here produces no FormName element.
    ''' </summary>
    Private formNameField As String
    
    ''' <summary>
    ''' Here ID is a String. In CodeTableEntryUpdateRequest the property of the same name is a Guid,
    ''' so code that moves values between the two must convert explicitly under Option Strict.
    ''' </summary>
    Private idField As String
    
    ''' <summary>
    ''' This field has no initializer and its property has no DefaultValue. That differs from
    ''' DataFormLoadRequest, where the same-named field starts at a literal matched by its
    ''' attribute. Here it stays Nothing and is omitted until set.
    ''' </summary>
    Private contextRecordIDField As String
    
    ''' <summary>
    ''' A Guid, so it is emitted on every serialization even when never assigned.
    ''' </summary>
    Private fileUploadKeyField As System.Guid
    
    ''' <summary>
    ''' The field and the property share the type's name. Inside this class, the bare name
    ''' DataFormItem in expressions refers to the property, not the type.
    ''' </summary>
    Private dataFormItemField As DataFormItem
    
    ''' <summary>
    ''' Nothing until set. A Nothing reference member without IsNullable is omitted from the XML
    ''' rather than written as an empty element.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' The initializer of 0 must stay equal to DefaultValue(GetType(Long), "0") on TSLong. The
    ''' attribute's string is converted to Long 0, so an unchanged value is skipped on write and
    ''' this initializer supplies it again on read.
    ''' </summary>
    Private tSLongField As Long = 0
    
    ''' <summary>
    ''' Plain string with no default attribute; it appears in the XML only when non-Nothing.
    ''' </summary>
    Private changeAgentProcessNameField As String
    
    ''' <summary>
    ''' Starts true to match DefaultValue(true). If this initializer were changed to false while the
    ''' attribute stayed true, an instance set to true would omit the element and then read back as
    ''' false.
    ''' </summary>
    Private processCreditCardsField As Boolean = true
    
    ''' <summary>
    ''' Same pairing as processCreditCardsField. The element is written only when the value is
    ''' false, and a message without it deserializes to true.
    ''' </summary>
    Private processWorkflowTriggersField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormID() As System.Guid
        Get
            ' The getter returns the stored value with no conversion or lazy initialization; every
            ' getter in this document does the same.
            Return Me.formIDField
        End Get
        Set
            ' The setter assigns before raising, so anything that reads the property during
            ' RaisePropertyChanged sees the new value. Swapping the two lines would expose the old
            ' one.
            Me.formIDField = value
            ' The name is a literal string, so renaming the property without editing it leaves the
            ' two out of step. There is also no equality check, so assigning the same value raises
            ' again.
            Me.RaisePropertyChanged("FormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormName() As String
        Get
            ' Returns Nothing for an instance that has never had FormName assigned.
            Return Me.formNameField
        End Get
        Set
            ' Any string is accepted, including Nothing or one of any length; no trimming or
            ' validation happens here.
            Me.formNameField = value
            Me.RaisePropertyChanged("FormName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ID() As String
        Get
            ' The getter hands back the string as stored, whatever the caller assigned.
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ContextRecordID() As String
        Get
            ' Without an initializer this returns Nothing on a fresh instance.
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FileUploadKey() As System.Guid
        Get
            ' Never Nothing, since the backing field is a Guid value.
            Return Me.fileUploadKeyField
        End Get
        Set
            Me.fileUploadKeyField = value
            Me.RaisePropertyChanged("FileUploadKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            ' Returns the stored DataFormItem reference.
            Return Me.dataFormItemField
        End Get
        Set
            ' Stores whatever is assigned, including Nothing. Nothing removes the element from the
            ' next serialization.
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            ' The save, load and dropdown requests carry a SecurityContext of their own; the
            ' metadata request does not.
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            ' As in every setter here, the literal matches the property name exactly.
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
    Public Property TSLong() As Long
        Get
            ' Returns 0 until assigned, because of the field initializer.
            Return Me.tSLongField
        End Get
        Set
            ' Accepts any Long, including negatives. Only exactly 0 is treated as the default and
            ' dropped from the XML.
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ChangeAgentProcessName() As String
        Get
            ' Nothing until set, so it is omitted by default.
            Return Me.changeAgentProcessNameField
        End Get
        Set
            Me.changeAgentProcessNameField = value
            Me.RaisePropertyChanged("ChangeAgentProcessName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ProcessCreditCards() As Boolean
        Get
            ' Returns true on a fresh instance because of the initializer.
            Return Me.processCreditCardsField
        End Get
        Set
            ' Assigning true restores the default, and the element then disappears from the
            ' serialized request.
            Me.processCreditCardsField = value
            Me.RaisePropertyChanged("ProcessCreditCards")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ProcessWorkflowTriggers() As Boolean
        Get
            ' Returns true unless explicitly cleared.
            Return Me.processWorkflowTriggersField
        End Get
        Set
            ' Assigning false is the only change that makes ProcessWorkflowTriggers appear in the
            ' XML.
            Me.processWorkflowTriggersField = value
            Me.RaisePropertyChanged("ProcessWorkflowTriggers")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DataFormLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' FormID is written on every serialization of this request.
    ''' </summary>
    Private formIDField As System.Guid
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private formNameField As String
    
    ''' <summary>
    ''' RecordID is a String, and it is emitted only when non-Nothing.
    ''' </summary>
    Private recordIDField As String
    
    ''' <summary>
    ''' The initializer and the DefaultValue on ContextRecordID use the same literal, so an
    ''' untouched value is not written. Assigning Nothing also suppresses the element.
    ''' </summary>
    Private contextRecordIDField As String = ""
    
    ''' <summary>
    ''' This and the following Boolean flags all start false, matching their DefaultValue(false).
    ''' With only FormID and RecordID set, the serialized body holds just FormID then RecordID,
    ''' since every flag and the Nothing strings are left out.
    ''' </summary>
    Private includeMetaDataField As Boolean = false
    
    ''' <summary>
    ''' Written only when set to true.
    ''' </summary>
    Private includeDataFormAddInsField As Boolean = false
    
    ''' <summary>
    ''' Written only when set to true.
    ''' </summary>
    Private includeDataFormExtensionsField As Boolean = false
    
    ''' <summary>
    ''' Nothing until assigned, so it is omitted by default.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Default false. Setting true adds an ExcludeValueTranslations element at Order 8.
    ''' </summary>
    Private excludeValueTranslationsField As Boolean = false
    
    ''' <summary>
    ''' Default false. Setting true adds a SanitizeHtmlFieldValues element at Order 9.
    ''' </summary>
    Private sanitizeHtmlFieldValuesField As Boolean = false
    
    ''' <summary>
    ''' Default false and last in element order at 10.
    ''' </summary>
    Private includeFieldCharacteristicsField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.formIDField
        End Get
        Set
            ' No check ties FormID to FormName; both can be set at once and both are then
            ' serialized.
            Me.formIDField = value
            Me.RaisePropertyChanged("FormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormName() As String
        Get
            ' Returns the stored name, or Nothing.
            Return Me.formNameField
        End Get
        Set
            Me.formNameField = value
            Me.RaisePropertyChanged("FormName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property RecordID() As String
        Get
            ' Returns Nothing until assigned.
            Return Me.recordIDField
        End Get
        Set
            Me.recordIDField = value
            Me.RaisePropertyChanged("RecordID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordID() As String
        Get
            ' Returns the initializer's literal until assigned.
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeMetaData() As Boolean
        Get
            ' Returns false on a fresh instance.
            Return Me.includeMetaDataField
        End Get
        Set
            Me.includeMetaDataField = value
            Me.RaisePropertyChanged("IncludeMetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeDataFormAddIns() As Boolean
        Get
            ' Returns false until set.
            Return Me.includeDataFormAddInsField
        End Get
        Set
            Me.includeDataFormAddInsField = value
            Me.RaisePropertyChanged("IncludeDataFormAddIns")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeDataFormExtensions() As Boolean
        Get
            ' Returns false until set.
            Return Me.includeDataFormExtensionsField
        End Get
        Set
            Me.includeDataFormExtensionsField = value
            Me.RaisePropertyChanged("IncludeDataFormExtensions")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            ' Returns Nothing until set.
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ExcludeValueTranslations() As Boolean
        Get
            ' Returns false until set.
            Return Me.excludeValueTranslationsField
        End Get
        Set
            Me.excludeValueTranslationsField = value
            Me.RaisePropertyChanged("ExcludeValueTranslations")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SanitizeHtmlFieldValues() As Boolean
        Get
            ' Returns false until set.
            Return Me.sanitizeHtmlFieldValuesField
        End Get
        Set
            Me.sanitizeHtmlFieldValuesField = value
            Me.RaisePropertyChanged("SanitizeHtmlFieldValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeFieldCharacteristics() As Boolean
        Get
            ' Returns false until set.
            Return Me.includeFieldCharacteristicsField
        End Get
        Set
            Me.includeFieldCharacteristicsField = value
            Me.RaisePropertyChanged("IncludeFieldCharacteristics")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DataFormInstanceGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Always serialized first at Order 0, since a Guid cannot be Nothing.
    ''' </summary>
    Private formIDField As System.Guid
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private formNameField As String
    
    ''' <summary>
    ''' This and the next three flags default to false with matching DefaultValue attributes. A
    ''' request with only FormID set therefore serializes to a single FormID element.
    ''' </summary>
    Private returnTemplateSpecField As Boolean = false
    
    ''' <summary>
    ''' Written only when true.
    ''' </summary>
    Private skipLocalizationField As Boolean = false
    
    ''' <summary>
    ''' Written only when true.
    ''' </summary>
    Private skipCustomFieldCharacteristicsField As Boolean = false
    
    ''' <summary>
    ''' Written only when true.
    ''' </summary>
    Private skipSearchListReplacementsField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.formIDField
        End Get
        Set
            Me.formIDField = value
            Me.RaisePropertyChanged("FormID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FormName() As String
        Get
            ' Returns Nothing until set.
            Return Me.formNameField
        End Get
        Set
            Me.formNameField = value
            Me.RaisePropertyChanged("FormName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnTemplateSpec() As Boolean
        Get
            ' Returns false on a fresh instance.
            Return Me.returnTemplateSpecField
        End Get
        Set
            Me.returnTemplateSpecField = value
            Me.RaisePropertyChanged("ReturnTemplateSpec")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipLocalization() As Boolean
        Get
            ' Returns false on a fresh instance.
            Return Me.skipLocalizationField
        End Get
        Set
            Me.skipLocalizationField = value
            Me.RaisePropertyChanged("SkipLocalization")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipCustomFieldCharacteristics() As Boolean
        Get
            ' Returns false on a fresh instance.
            Return Me.skipCustomFieldCharacteristicsField
        End Get
        Set
            Me.skipCustomFieldCharacteristicsField = value
            Me.RaisePropertyChanged("SkipCustomFieldCharacteristics")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property SkipSearchListReplacements() As Boolean
        Get
            ' Returns false on a fresh instance.
            Return Me.skipSearchListReplacementsField
        End Get
        Set
            Me.skipSearchListReplacementsField = value
            Me.RaisePropertyChanged("SkipSearchListReplacements")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DataFormGetDropDownValueListRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' This enum field has no initializer and no DefaultValue. It starts at the enum's underlying
    ''' zero and is always written.
    ''' </summary>
    Private dataFormCatalogItemTypeField As DataFormCatalogItemTypes
    
    ''' <summary>
    ''' A Guid, so it is written on every serialization.
    ''' </summary>
    Private catalogItemInstanceIDField As System.Guid
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private fieldIDField As String
    
    ''' <summary>
    ''' Independent of FieldID; nothing here checks that the two differ or that both are set.
    ''' </summary>
    Private parentFieldIDField As String
    
    ''' <summary>
    ''' Holds a DataFormItem, the same type that DataFormSaveRequest sends as DataFormItem.
    ''' </summary>
    Private parameterValuesField As DataFormItem
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Last element at Order 6. It is omitted while Nothing.
    ''' </summary>
    Private formFieldField As FormField
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormCatalogItemType() As DataFormCatalogItemTypes
        Get
            ' Returns the enum value as stored; no range check is made.
            Return Me.dataFormCatalogItemTypeField
        End Get
        Set
            Me.dataFormCatalogItemTypeField = value
            Me.RaisePropertyChanged("DataFormCatalogItemType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CatalogItemInstanceID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.catalogItemInstanceIDField
        End Get
        Set
            Me.catalogItemInstanceIDField = value
            Me.RaisePropertyChanged("CatalogItemInstanceID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property FieldID() As String
        Get
            ' Returns Nothing until set.
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ParentFieldID() As String
        Get
            ' Returns Nothing until set.
            Return Me.parentFieldIDField
        End Get
        Set
            Me.parentFieldIDField = value
            Me.RaisePropertyChanged("ParentFieldID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ParameterValues() As DataFormItem
        Get
            ' Returns the stored DataFormItem reference.
            Return Me.parameterValuesField
        End Get
        Set
            Me.parameterValuesField = value
            Me.RaisePropertyChanged("ParameterValues")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            ' Returns Nothing until set.
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property FormField() As FormField
        Get
            ' Returns the stored FormField.
            Return Me.formFieldField
        End Get
        Set
            Me.formFieldField = value
            Me.RaisePropertyChanged("FormField")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DashboardGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member of this request, so the serialized body holds just DashboardID.
    ''' </summary>
    Private dashboardIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DashboardID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.dashboardIDField
        End Get
        Set
            Me.dashboardIDField = value
            Me.RaisePropertyChanged("DashboardID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CurrencyGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' CurrencyId and IsoCurrencyCode are serialized independently; nothing here makes them
    ''' exclusive. CurrencyId is always emitted because it is a Guid.
    ''' </summary>
    Private currencyIdField As System.Guid
    
    ''' <summary>
    ''' Emitted only when non-Nothing. Its letter case and length are passed through unchanged.
    ''' </summary>
    Private isoCurrencyCodeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CurrencyId() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.currencyIdField
        End Get
        Set
            Me.currencyIdField = value
            Me.RaisePropertyChanged("CurrencyId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property IsoCurrencyCode() As String
        Get
            ' Returns Nothing until set.
            Return Me.isoCurrencyCodeField
        End Get
        Set
            Me.isoCurrencyCodeField = value
            Me.RaisePropertyChanged("IsoCurrencyCode")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CurrencyExchangeRateGetLatestRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Always written at Order 0.
    ''' </summary>
    Private fromCurrencyIdField As System.Guid
    
    ''' <summary>
    ''' Always written at Order 1. Nothing prevents it from equaling FromCurrencyId.
    ''' </summary>
    Private toCurrencyIdField As System.Guid
    
    ''' <summary>
    ''' Nullable(Of Date) paired with IsNullable:=true. When it has no value, the XmlSerializer
    ''' writes an AsOfDate element marked xsi:nil instead of leaving it out.
    ''' </summary>
    Private asOfDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts at DailyAndCorporate to match the DefaultValue on TypeCode, so TypeCode is written
    ''' only when set to another member.
    ''' </summary>
    Private typeCodeField As CurrencyExchangeRateLookupType = CurrencyExchangeRateLookupType.DailyAndCorporate
    
    ''' <summary>
    ''' Like AsOfDate, Nothing serializes as a nil SourceCodeId element rather than an absent one.
    ''' </summary>
    Private sourceCodeIdField As System.Nullable(Of System.Guid)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FromCurrencyId() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.fromCurrencyIdField
        End Get
        Set
            Me.fromCurrencyIdField = value
            Me.RaisePropertyChanged("FromCurrencyId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ToCurrencyId() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.toCurrencyIdField
        End Get
        Set
            Me.toCurrencyIdField = value
            Me.RaisePropertyChanged("ToCurrencyId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property AsOfDate() As System.Nullable(Of Date)
        Get
            ' HasValue is False until a date is assigned.
            Return Me.asOfDateField
        End Get
        Set
            ' Assigning Nothing clears the value back to the nil form.
            Me.asOfDateField = value
            Me.RaisePropertyChanged("AsOfDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(CurrencyExchangeRateLookupType.DailyAndCorporate)>  _
    Public Property TypeCode() As CurrencyExchangeRateLookupType
        Get
            ' Returns DailyAndCorporate until changed.
            Return Me.typeCodeField
        End Get
        Set
            Me.typeCodeField = value
            Me.RaisePropertyChanged("TypeCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property SourceCodeId() As System.Nullable(Of System.Guid)
        Get
            ' HasValue is False until set.
            Return Me.sourceCodeIdField
        End Get
        Set
            ' The setter raises even when the value is cleared to Nothing.
            Me.sourceCodeIdField = value
            Me.RaisePropertyChanged("SourceCodeId")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CurrencyExchangeRateGetRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The sole member, always written at Order 0.
    ''' </summary>
    Private exchangeRateIdField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExchangeRateId() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.exchangeRateIdField
        End Get
        Set
            Me.exchangeRateIdField = value
            Me.RaisePropertyChanged("ExchangeRateId")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CreditCardVaultRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Serialized through XmlArray as a CreditCards wrapper holding one child element per
    ''' CreditCardInfo.
    ''' </summary>
    Private creditCardsField() As CreditCardInfo
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property CreditCards() As CreditCardInfo()
        Get
            ' Returns the array itself. Writing into its elements changes this request's data
            ' without passing through the setter, so RaisePropertyChanged is not called.
            Return Me.creditCardsField
        End Get
        Set
            ' Only replacing the whole array goes through this setter.
            Me.creditCardsField = value
            Me.RaisePropertyChanged("CreditCards")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CountryStateGetIDRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private countryDescriptionField As String
    
    ''' <summary>
    ''' This Boolean has no initializer and no DefaultValue, so it is written even when false,
    ''' unlike the defaulted flags elsewhere here.
    ''' </summary>
    Private useCountryAbbreviationField As Boolean
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private stateDescriptionField As String
    
    ''' <summary>
    ''' Like UseCountryAbbreviation, it is always written, false included.
    ''' </summary>
    Private useStateAbbreviationField As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CountryDescription() As String
        Get
            ' Returns Nothing until set.
            Return Me.countryDescriptionField
        End Get
        Set
            Me.countryDescriptionField = value
            Me.RaisePropertyChanged("CountryDescription")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property UseCountryAbbreviation() As Boolean
        Get
            ' Returns false until set.
            Return Me.useCountryAbbreviationField
        End Get
        Set
            Me.useCountryAbbreviationField = value
            Me.RaisePropertyChanged("UseCountryAbbreviation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property StateDescription() As String
        Get
            ' Returns Nothing until set.
            Return Me.stateDescriptionField
        End Get
        Set
            Me.stateDescriptionField = value
            Me.RaisePropertyChanged("StateDescription")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property UseStateAbbreviation() As Boolean
        Get
            ' Returns false until set.
            Return Me.useStateAbbreviationField
        End Get
        Set
            Me.useStateAbbreviationField = value
            Me.RaisePropertyChanged("UseStateAbbreviation")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CountryGetFormatsRequest
    Inherits ServiceRequest
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ConfigurationDataListRequest
    Inherits ServiceRequest
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ConfigurationDataInformationRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member, always written.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ConditionSettingExistsRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member. The body is empty of elements while it is Nothing.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            ' Returns Nothing until set.
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableGetLookupInfoRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' CodeTableName and CodeTableID are both serialized whenever set; nothing here requires
    ''' exactly one of them.
    ''' </summary>
    Private codeTableNameField As String
    
    ''' <summary>
    ''' Always written because it is a Guid.
    ''' </summary>
    Private codeTableIDField As System.Guid
    
    ''' <summary>
    ''' No DefaultValue, so false is still written.
    ''' </summary>
    Private returnEntryListField As Boolean
    
    ''' <summary>
    ''' Starts true to match DefaultValue(true), so the element is written only after it is set to
    ''' false.
    ''' </summary>
    Private useCodeTableEntrySecurityField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CodeTableName() As String
        Get
            ' Returns Nothing until set.
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CodeTableID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.codeTableIDField
        End Get
        Set
            Me.codeTableIDField = value
            Me.RaisePropertyChanged("CodeTableID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ReturnEntryList() As Boolean
        Get
            ' Returns false until set.
            Return Me.returnEntryListField
        End Get
        Set
            Me.returnEntryListField = value
            Me.RaisePropertyChanged("ReturnEntryList")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseCodeTableEntrySecurity() As Boolean
        Get
            ' Returns true on a fresh instance.
            Return Me.useCodeTableEntrySecurityField
        End Get
        Set
            Me.useCodeTableEntrySecurityField = value
            Me.RaisePropertyChanged("UseCodeTableEntrySecurity")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableGetDescriptionRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' The only member, omitted while Nothing.
    ''' </summary>
    Private codeTableNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CodeTableName() As String
        Get
            ' Returns Nothing until set.
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryUpdateRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Here ID is a Guid, always written at Order 0.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Always written, since it is a Guid.
    ''' </summary>
    Private codeTableIDField As System.Guid
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private codeTableNameField As String
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' Starts at -1, matching DefaultValue(-1). Leaving Sequence at -1 omits it, while setting it
    ''' to 3 writes a Sequence element holding 3 at Order 4. A stored 0 is written, since only -1 is
    ''' the default.
    ''' </summary>
    Private sequenceField As Integer = -1
    
    ''' <summary>
    ''' Default false, so Inactive is written only when true.
    ''' </summary>
    Private inactiveField As Boolean = false
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private codeTableSiteFilterField As CodeTableSiteFilter
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CodeTableID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.codeTableIDField
        End Get
        Set
            Me.codeTableIDField = value
            Me.RaisePropertyChanged("CodeTableID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CodeTableName() As String
        Get
            ' Returns Nothing until set.
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Description() As String
        Get
            ' Returns Nothing until set.
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(-1)>  _
    Public Property Sequence() As Integer
        Get
            ' Returns -1 until assigned.
            Return Me.sequenceField
        End Get
        Set
            ' Any Integer is accepted; nothing here rejects negatives other than -1.
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Inactive() As Boolean
        Get
            ' Returns false until set.
            Return Me.inactiveField
        End Get
        Set
            Me.inactiveField = value
            Me.RaisePropertyChanged("Inactive")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property CodeTableSiteFilter() As CodeTableSiteFilter
        Get
            ' Returns the stored CodeTableSiteFilter.
            Return Me.codeTableSiteFilterField
        End Get
        Set
            Me.codeTableSiteFilterField = value
            Me.RaisePropertyChanged("CodeTableSiteFilter")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryGetListRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Omitted while Nothing.
    ''' </summary>
    Private codeTableNameField As String
    
    ''' <summary>
    ''' This and the next two flags default to false with matching attributes, so each one is
    ''' written only when true.
    ''' </summary>
    Private includeInactiveField As Boolean = false
    
    ''' <summary>
    ''' Written only when true.
    ''' </summary>
    Private refreshCacheField As Boolean = false
    
    ''' <summary>
    ''' Written only when true.
    ''' </summary>
    Private returnListSortMethodField As Boolean = false
    
    ''' <summary>
    ''' Defaults to true, matching its DefaultValue. A fresh request set up with only CodeTableName
    ''' serializes to that one element.
    ''' </summary>
    Private useCodeTableEntrySecurityField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CodeTableName() As String
        Get
            ' Returns Nothing until set.
            Return Me.codeTableNameField
        End Get
        Set
            Me.codeTableNameField = value
            Me.RaisePropertyChanged("CodeTableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeInactive() As Boolean
        Get
            ' Returns false until set.
            Return Me.includeInactiveField
        End Get
        Set
            Me.includeInactiveField = value
            Me.RaisePropertyChanged("IncludeInactive")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RefreshCache() As Boolean
        Get
            ' Returns false until set.
            Return Me.refreshCacheField
        End Get
        Set
            Me.refreshCacheField = value
            Me.RaisePropertyChanged("RefreshCache")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnListSortMethod() As Boolean
        Get
            ' Returns false until set.
            Return Me.returnListSortMethodField
        End Get
        Set
            Me.returnListSortMethodField = value
            Me.RaisePropertyChanged("ReturnListSortMethod")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseCodeTableEntrySecurity() As Boolean
        Get
            ' Returns true until changed.
            Return Me.useCodeTableEntrySecurityField
        End Get
        Set
            ' Setting false is what makes UseCodeTableEntrySecurity appear in the XML.
            Me.useCodeTableEntrySecurityField = value
            Me.RaisePropertyChanged("UseCodeTableEntrySecurity")
        End Set
    End Property
End Class
