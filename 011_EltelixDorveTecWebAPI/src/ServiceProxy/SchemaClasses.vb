' Defines the reply and row shapes exchanged with the web service as plain classes of public
' fields, which XmlSerializer reads and writes under one shared XML namespace. A field becomes a
' child element unless it is marked with XmlAttributeAttribute, and each array names its items
' through XmlArrayItemAttribute, such as "r" for rows. A field whose DefaultValueAttribute matches
' its initializer is left out of the XML while it holds that value, and on reading it keeps the
' initializer's value. Replies nest: a DataFormLoadReply lists DataFormExtensionLoadReply items,
' and each of those holds a DataFormLoadReply again. No class keeps shared state or needs calls in
' any order.
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace ServiceProxy
    
    ''' <summary>
    ''' Carries the status of one email job and is the payload of
    ''' GetGeneralPurposeEmailStatusReply.EmailJobStatus. None of its fields has
    ''' DefaultValueAttribute, so every value-type field is written on each serialization, even when
    ''' it is zero. The Guid, Integer, Date and Boolean fields cannot be Nothing, so an element
    ''' missing from a reply leaves them at Guid.Empty, 0, Date.MinValue or False. Only
    ''' AdditionalData can come back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ServerEmailJobStatusData
        
        '''<remarks/>
        Public ExternalJobIdentifier As System.Guid
        
        '''<remarks/>
        Public JobStatus As Integer
        
        '''<remarks/>
        Public DateModified As Date
        
        '''<remarks/>
        Public RequestedSent As Integer
        
        '''<remarks/>
        Public ActualSent As Integer
        
        '''<remarks/>
        Public StatusId As System.Guid
        
        '''<remarks/>
        Public ClientStatus As Integer
        
        '''<remarks/>
        Public AdditionalData As String
        
        '''<remarks/>
        Public ExistsInQueue As Boolean
        
        '''<remarks/>
        Public DateAddedToQueue As Date
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class GetGeneralPurposeEmailStatusReply
        
        '''<remarks/>
        Public EmailJobStatus As ServerEmailJobStatusData
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class EmailSendToAppUserReply
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public EmailNotSent As Boolean = false
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(EmailNotSentReason.None)>  _
        Public EmailNotSentReasonCode As EmailNotSentReason = EmailNotSentReason.None
        
        '''<remarks/>
        Public EmailNotSentReasonText As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class EmailGetDbMailConfigInfoReply
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public EmailSettingsEnabled As Boolean = false
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SimpleDataListResultRow
        
        '''<remarks/>
        Public Value As String
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public Label As String = ""
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public Description As String = ""
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public ImageKey As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SimpleDataListLoadReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
        Public Rows() As SimpleDataListResultRow
        
        '''<remarks/>
        Public ValueDataType As Eltelix.DorveTec.XmlTypes.FormFieldDataType
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public HasLabel As Boolean = false
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public HasTranslationFunction As Boolean = false
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(""),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DefaultImageKey As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SimpleDataListGetTranslationReply
        
        '''<remarks/>
        Public Translation As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SimpleDataListGetMetaDataReply
        
        '''<remarks/>
        Public Name As String
        
        '''<remarks/>
        Public DataListID As System.Guid
        
        '''<remarks/>
        Public ParameterDefinition As Eltelix.DorveTec.XmlTypes.FormMetaData
        
        '''<remarks/>
        Public SimpleDataListSpec As Eltelix.DorveTec.XmlTypes.SimpleDataListSpec
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ImplementationType As Eltelix.DorveTec.XmlTypes.CatalogImplementationType = CType(0,Eltelix.DorveTec.XmlTypes.CatalogImplementationType)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasAppUser As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TSLong As Long
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataListLoadMoreReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
        Public Rows() As DataListResultRow
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public DataNoLongerAvailable As Boolean = false
        
        '''<remarks/>
        Public XmlResults As System.Xml.XmlElement
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataListGetMetaDataReply
        
        '''<remarks/>
        Public Name As String
        
        '''<remarks/>
        Public DataListID As System.Guid
        
        '''<remarks/>
        Public OutputDefinition As Eltelix.DorveTec.XmlTypes.DataListOutputType
        
        '''<remarks/>
        Public ParameterDefinition As Eltelix.DorveTec.XmlTypes.FormMetaData
        
        '''<remarks/>
        Public Context As Eltelix.DorveTec.XmlTypes.ContextInformation
        
        '''<remarks/>
        Public DataListSpec As Eltelix.DorveTec.XmlTypes.DataListSpec
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ImplementationType As Eltelix.DorveTec.XmlTypes.CatalogImplementationType = CType(0,Eltelix.DorveTec.XmlTypes.CatalogImplementationType)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasAppUser As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasRSSFeed As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasMaxRecords As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TSLong As Long
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DateChanged As Date
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormSupportsWebUIReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public WebUIEnabled As Boolean
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormSaveReply
        
        '''<remarks/>
        Public ID As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormExtensionLoadReply
        
        '''<remarks/>
        Public LoadReply As DataFormLoadReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public RenderStyle As Eltelix.DorveTec.XmlTypes.DataFormExtensionRenderStyle = CType(0,Eltelix.DorveTec.XmlTypes.DataFormExtensionRenderStyle)
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(""),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TabCaption As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormLoadReply
        
        '''<remarks/>
        Public DataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
        Public TSLong As Long = 0
        
        '''<remarks/>
        Public FormID As System.Guid
        
        '''<remarks/>
        Public MetaData As DataFormLoadMetaData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ComponentIdentifier")>  _
        Public DataFormAddIns() As Eltelix.DorveTec.XmlTypes.ComponentIdentifier
        
        '''<remarks/>
        Public DataFormExtensionLoadReplies() As DataFormExtensionLoadReply
        
        '''<remarks/>
        Public SanitizedHtmlFields() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LastUpdated As Date
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormLoadMetaData
        
        '''<remarks/>
        Public FormDefinition As Eltelix.DorveTec.XmlTypes.FormMetaData
        
        '''<remarks/>
        Public FormMode As DataFormMode
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public HelpKey As String = ""
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("perm")>  _
        Public CodeTablePerms() As CodeTablePerm
        
        '''<remarks/>
        Public DuplicateRecordCheck As Eltelix.DorveTec.XmlTypes.DuplicateRecordCheckType
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public FormHeader As String = ""
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public RecordType As String = ""
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordType As String = ""
        
        '''<remarks/>
        Public LastUpdatedSource As Eltelix.DorveTec.XmlTypes.DataLastUpdatedSource
        
        '''<remarks/>
        Public CustomizedFields() As CustomFieldCharacteristics
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CustomFieldCharacteristics
        
        '''<remarks/>
        Public FieldID As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public IsRequired As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public IsHidden As Boolean = false
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormInstanceGetMetaDataReply
        
        '''<remarks/>
        Public FormID As System.Guid
        
        '''<remarks/>
        Public FormMode As DataFormMode
        
        '''<remarks/>
        Public FormDefinition As Eltelix.DorveTec.XmlTypes.FormMetaData
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public HelpKey As String = ""
        
        '''<remarks/>
        Public TemplateSpec As Eltelix.DorveTec.XmlTypes.CatalogBase
        
        '''<remarks/>
        Public TSLong As Long
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(true)>  _
        Public HasIDForLoad As Boolean = true
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public IsCLRImplementation As Boolean = false
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasLoadProcedure As Boolean = false
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasContextParameter As Boolean = false
        
        '''<remarks/>
        Public DuplicateRecordCheck As Eltelix.DorveTec.XmlTypes.DuplicateRecordCheckType
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute("")>  _
        Public FormHeader As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormDropDownValueListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Value As String
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(""),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Label As String = ""
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Description As String = ""
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(""),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ImageKey As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormGetDropDownValueListReply
        
        '''<remarks/>
        Public ValueDataType As Eltelix.DorveTec.XmlTypes.FormFieldDataType
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HasLabel As Boolean = false
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("li", IsNullable:=false)>  _
        Public Items() As DataFormDropDownValueListItem
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(""),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DefaultImageKey As String = ""
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DashboardGetMetaDataReply
        
        '''<remarks/>
        Public UI As Eltelix.DorveTec.XmlTypes.FlashDashSpecUIDescriptor
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("FlashDashSpecXmlDataDescriptor")>  _
        Public XmlDataItems() As Eltelix.DorveTec.XmlTypes.FlashDashSpecXmlDataDescriptor
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CurrencyGetReply
        
        '''<remarks/>
        Public CurrencyXml As String
        
        '''<remarks/>
        Public CurrencyId As System.Guid
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CurrencyExchangeRateGetLatestReply
        
        '''<remarks/>
        Public ExchangeRate As ExchangeRateProperties
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ExchangeRateProperties
        
        '''<remarks/>
        Public ExchangeRateId As System.Guid
        
        '''<remarks/>
        Public Rate As Decimal
        
        '''<remarks/>
        Public AsOfDate As Date
        
        '''<remarks/>
        Public TypeCode As CurrencyExchangeRateType
        
        '''<remarks/>
        Public SourceCodeId As System.Guid
        
        '''<remarks/>
        Public FromCurrencyId As System.Guid
        
        '''<remarks/>
        Public FromCurrencyDecimalDigits As Byte
        
        '''<remarks/>
        Public FromCurrencyRoundingType As CurrencyRoundingType
        
        '''<remarks/>
        Public ToCurrencyId As System.Guid
        
        '''<remarks/>
        Public ToCurrencyDecimalDigits As Byte
        
        '''<remarks/>
        Public ToCurrencyRoundingType As CurrencyRoundingType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CurrencyExchangeRateGetReply
        
        '''<remarks/>
        Public ExchangeRate As ExchangeRateProperties
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CreditCardVaultResponse
        
        '''<remarks/>
        Public Token As System.Guid
        
        '''<remarks/>
        Public Status As CreditCardVaultStatus
        
        '''<remarks/>
        Public ErrorMessage As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CreditCardVaultReply
        
        '''<remarks/>
        Public CreditCardResponses() As CreditCardVaultResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CreditCardFuzzyDate
        
        '''<remarks/>
        Public Year As Integer
        
        '''<remarks/>
        Public Month As Integer
        
        '''<remarks/>
        Public Day As Integer
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CreditCardInfo
        
        '''<remarks/>
        Public CardToken As System.Guid
        
        '''<remarks/>
        Public CardHolder As String
        
        '''<remarks/>
        Public CardNumber As String
        
        '''<remarks/>
        Public ExpirationDate As CreditCardFuzzyDate
        
        '''<remarks/>
        Public ValidFrom As CreditCardFuzzyDate
        
        '''<remarks/>
        Public IssueNumber As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CountryStateGetIDReply
        
        '''<remarks/>
        Public CountryID As System.Guid
        
        '''<remarks/>
        Public StateID As System.Guid
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CountryGetFormatsFormatRow
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Address As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public City As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public State As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public PostCode As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Dpc As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Cart As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Lot As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public County As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public CongressionalDistrict As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public StateHouseDistrict As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public StateSenateDistrict As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LocalPrecinct As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CountryGetFormatsCountryRow
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public FormatID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public PhoneFormatCode As Byte
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CountryGetFormatsReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public Countries() As CountryGetFormatsCountryRow
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public Formats() As CountryGetFormatsFormatRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ConfigurationDataDescription
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ConfigurationDataFolder As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ConfigurationDataListReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConfigurationDataDefinitions")>  _
        Public ConfigurationDataDefinitions() As ConfigurationDataDescription
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ConfigurationDataInformationReply
        
        '''<remarks/>
        Public DisplayName As String
        
        '''<remarks/>
        Public CatalogID As System.Guid
        
        '''<remarks/>
        Public ExportFormMetadata As Eltelix.DorveTec.XmlTypes.FormMetaData
        
        '''<remarks/>
        Public ExportCodeTablePermissions() As CodeTablePerm
        
        '''<remarks/>
        Public ImportCodeTablePermissions() As CodeTablePerm
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class ConditionSettingExistsReply
        
        '''<remarks/>
        Public Exists As Boolean
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CodeTableGetLookupInfoReply
        
        '''<remarks/>
        Public Description As String
        
        '''<remarks/>
        Public CurrentUserCanAdd As Boolean
        
        '''<remarks/>
        Public CurrentUserCanDelete As Boolean
        
        '''<remarks/>
        Public CurrentUserCanUpdate As Boolean
        
        '''<remarks/>
        Public Entries As CodeTableEntryGetListReply
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CodeTableEntryGetListReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public Rows() As TableEntryListOutputRow
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(Global.Eltelix.DorveTec.WebAPI.ServiceProxy.ListSortMethod.Alpha)>  _
        Public SortMethod As ListSortMethod = ListSortMethod.Alpha
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class TableEntryListOutputRow
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public [Code] As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Sequence As Integer
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CodeTableGetDescriptionReply
        
        '''<remarks/>
        Public Description As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CodeTableEntryUpdateReply
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class CodeTableEntryGetIDReply
        
        '''<remarks/>
        Public ID As System.Guid
    End Class
    
End Namespace
