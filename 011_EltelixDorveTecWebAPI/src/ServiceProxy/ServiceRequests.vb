' Defines the request objects that the service proxy serializes to XML for each web service API
' operation, one class per operation. Each class inherits from ServiceRequest, so members shared
' by all requests come from the base class. Each class exposes only public fields, and the
' XmlSerializer writes each field as an element, or as an attribute where XmlAttribute is applied,
' in the namespace named by each class's XmlType attribute. Where a field has a DefaultValue
' attribute and a matching initializer, the field is left out of the XML while it still holds its
' default, and the initializer restores that value when the XML is read back. Value-type fields
' without a default, such as Guid, Integer, Boolean and DateTime, are always written. The Nullable
' fields marked IsNullable are the ones that can send an explicit nil.
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ServiceProxy

    ''' <summary>
    ''' Holds the settings for one general-purpose email job: merge-data column names, content,
    ''' sender and reply settings, receipt and delivery-notification options, and scheduling dates.
    ''' No field here carries a DefaultValue, so every value-type member is written even when the
    ''' caller never assigned it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class SendGeneralPurposeEmailRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' A string field left as Nothing produces no element at all, while an empty string
        ''' produces an empty element that reads back as "". The two cases therefore reach the
        ''' service differently.
        ''' </summary>
        Public UniqueFieldName As String

        Public EmailAddressFieldName As String

        Public EmailDisplayNameFieldName As String

        Public MergeToken As String

        ''' <summary>
        ''' Typed as a plain Integer rather than an enum, so an unassigned value is sent as 0. The
        ''' accepted codes are not defined in this file.
        ''' </summary>
        Public Source As Integer

        Public Type As Integer

        ''' <summary>
        ''' A Guid can never be Nothing, so this element is always present, whether or not
        ''' MergeDataSet is also supplied.
        ''' </summary>
        Public MergeSQLViewID As System.Guid

        ''' <summary>
        ''' A DataSet writes its schema together with its rows when serialized. The size of this
        ''' request therefore grows with the merge data, and a value of Nothing leaves the element
        ''' out.
        ''' </summary>
        Public MergeDataSet As System.Data.DataSet

        ''' <summary>
        ''' The HTML and plain-text bodies are independent strings. Nothing here requires either
        ''' one, or checks that they match.
        ''' </summary>
        Public EmailContentHTML As String

        Public EmailContentText As String

        ''' <summary>
        ''' An Integer with no default attribute, so 0 is written when the field is unassigned.
        ''' </summary>
        Public OrganizationID As Integer

        Public RequestorID As Integer

        Public Requestor As String

        Public JobDescription As String

        Public Subject As String

        Public SentFromAddr As String

        Public SentFromDisplay As String

        Public ReplyToAddr As String

        ''' <summary>
        ''' Booleans without DefaultValue are always serialized, so False appears explicitly as
        ''' &lt;ReturnReceipt&gt;false&lt;/ReturnReceipt&gt;. ReceiptAddr is sent regardless of this
        ''' flag.
        ''' </summary>
        Public ReturnReceipt As Boolean

        Public ReceiptAddr As String

        ''' <summary>
        ''' Works like ReturnReceipt: the flag and DSNAddr are serialized independently, and this
        ''' class does not tie one to the other.
        ''' </summary>
        Public ForwardDSN As Boolean

        Public DSNAddr As String

        Public DSNTrackingIDColumn As String

        ''' <summary>
        ''' A DateTime is written in xs:dateTime form, and the offset depends on the value's Kind:
        ''' Utc adds Z, Local adds the local offset, Unspecified adds none. An unassigned value goes
        ''' out as DateTime.MinValue.
        ''' </summary>
        Public ExecuteAfterDate As System.DateTime

        Public ProcessAfterDate As System.DateTime

        ''' <summary>
        ''' IsNullable:=True makes Nothing serialize as an element marked xsi:nil="true" instead of
        ''' being dropped, and that element reads back as Nothing. A value of 3 is written as
        ''' &lt;MaxRetryAttempts&gt;3&lt;/MaxRetryAttempts&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public MaxRetryAttempts As System.Nullable(Of Integer)

        ''' <summary>
        ''' Like the other DateTime fields, this is always written, and an unassigned value is
        ''' DateTime.MinValue.
        ''' </summary>
        Public ConsumerStartDate As System.DateTime

        Public ConsumerEndDate As System.DateTime
    End Class

    ''' <summary>
    ''' Carries the single identifier EmailStatusID. Because a Guid is never Nothing, this element
    ''' is always present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class GetGeneralPurposeEmailStatusRequest
        Inherits ServiceRequest

        Public EmailStatusID As System.Guid

    End Class

    ''' <summary>
    ''' Carries a target user identifier, an alternative lookup identifier, message text, an
    ''' importance level and link details. Both Guid fields are serialized on every request, so this
    ''' class cannot tell which one the caller meant to supply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class EmailSendToAppUserRequest
        Inherits ServiceRequest

        Public ApplicationUserId As System.Guid

        Public LookupUserIdbyConstituentID As System.Guid

        Public EmailSubject As String

        Public EmailBody As String

        ''' <summary>
        ''' The XmlSerializer writes an enum by member name, not by number. Renaming a member of
        ''' EmailSendImportance therefore changes what goes over the wire.
        ''' </summary>
        Public EmailImportance As EmailSendImportance

        Public ApplicationLinkPageId As System.Guid

        ''' <summary>
        ''' This is a string, while ApplicationLinkPageId is a Guid. Leaving it as Nothing omits it,
        ''' but the Guid beside it is always written.
        ''' </summary>
        Public ApplicationLinkPageContextId As String

    End Class

    ''' <summary>
    ''' Declares no members of its own, so its serialized content comes only from ServiceRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class EmailGetDbMailConfigInfoRequest
        Inherits ServiceRequest

    End Class

    ''' <summary>
    ''' Carries both DataListID and DataListName, plus nested parameter and security objects.
    ''' Nothing in this class enforces which identifier must be filled in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class SimpleDataListLoadRequest
        Inherits ServiceRequest

        Public DataListID As System.Guid

        ''' <summary>
        ''' The "" initializer and DefaultValue("") agree, so an untouched name is left out and
        ''' reads back as "". If the name is set to Nothing, it is also left out and comes back as
        ''' "", so Nothing does not round-trip.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute("")>
        Public DataListName As String = ""

        ''' <summary>
        ''' Serialized as a nested DataFormItem element. Nothing omits it.
        ''' </summary>
        Public Parameters As DataFormItem

        Public SecurityContext As RequestSecurityContext

    End Class

    ''' <summary>
    ''' Names the list twice, by ID and by name with a "" default, and adds the EntryValue string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class SimpleDataListGetTranslationRequest
        Inherits ServiceRequest

        Public DataListID As System.Guid

        <System.ComponentModel.DefaultValueAttribute("")>
        Public DataListName As String = ""

        Public EntryValue As String

    End Class

    ''' <summary>
    ''' The name and ID follow the same pattern as the other data-list requests: the name is omitted
    ''' while it is "", and the Guid is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class SimpleDataListGetMetaDataRequest
        Inherits ServiceRequest

        <System.ComponentModel.DefaultValueAttribute("")>
        Public DataListName As String = ""

        Public DataListID As System.Guid

        ''' <summary>
        ''' XmlAttribute puts this flag on the request element itself, as
        ''' ReturnSimpleDataListSpec="true". While it holds its default of False, the attribute is
        ''' left out.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False),
         System.Xml.Serialization.XmlAttributeAttribute()>
        Public ReturnSimpleDataListSpec As Boolean = False

    End Class

    ''' <summary>
    ''' Requests another block of rows by range key, start index and row count, with optional sort
    ''' and result-format flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataListLoadMoreRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' A string: Nothing leaves it out, and an empty string is sent as an empty element.
        ''' </summary>
        Public MoreRowsRangeKey As String

        ''' <summary>
        ''' StartRowIndex and NumRows are plain Integers and are always sent. A block of 50 rows
        ''' starting at index 100 is written as StartRowIndex 100 and NumRows 50, and this class
        ''' checks neither value for range.
        ''' </summary>
        Public StartRowIndex As Integer

        Public NumRows As Integer

        ''' <summary>
        ''' Both flags here default to False through the initializer and the attribute together, so
        ''' only a True value adds an element.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public DiscardRowsWhenComplete As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public ResultsAsXml As Boolean = False

        Public SortFieldID As String

        ''' <summary>
        ''' Written by member name of DataListSortDirection. With no default attribute, the enum's
        ''' zero-valued state is always written, even when SortFieldID is Nothing.
        ''' </summary>
        Public SortDirection As DataListSortDirection

    End Class

    ''' <summary>
    ''' Matches SimpleDataListGetMetaDataRequest, with an extra UseWebUI attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataListGetMetaDataRequest
        Inherits ServiceRequest

        <System.ComponentModel.DefaultValueAttribute("")>
        Public DataListName As String = ""

        Public DataListID As System.Guid

        ''' <summary>
        ''' Sent as an attribute, and only when True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False),
         System.Xml.Serialization.XmlAttributeAttribute()>
        Public ReturnDataListSpec As Boolean = False

        ''' <summary>
        ''' Listing XmlAttribute before or after DefaultValue makes no difference to serialization.
        ''' The attribute is omitted while the flag is False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
         System.ComponentModel.DefaultValueAttribute(False)>
        Public UseWebUI As Boolean = False

    End Class

    ''' <summary>
    ''' All four of its own members are XML attributes, so the type adds no child elements of its
    ''' own to what ServiceRequest contributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataFormSupportsWebUIRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' A Guid attribute has no default here, so it is written on every request.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public DataFormInstanceID As System.Guid

        ''' <summary>
        ''' A Boolean with no DefaultValue, so it is always written as "true" or "false".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public IgnoreCustomComponent As Boolean

        ''' <summary>
        ''' A string attribute set to Nothing is left off the element, and an empty string writes
        ''' RecordIdOrContextRecordId="".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public RecordIdOrContextRecordId As String

        ''' <summary>
        ''' Appears as an attribute only when set to True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
         System.ComponentModel.DefaultValueAttribute(False)>
        Public AllowDefaultUI As Boolean = False
    End Class

    ''' <summary>
    ''' Carries the form identity, the record and context keys, the form's field values, the
    ''' security context and save options.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataFormSaveRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' FormID is always written, and FormName only when it is not Nothing. This class does not
        ''' decide which of the two takes priority.
        ''' </summary>
        Public FormID As System.Guid

        Public FormName As String

        Public ID As String

        Public ContextRecordID As String

        ''' <summary>
        ''' Like every Guid field here, this is always serialized, even when no upload accompanies
        ''' the save.
        ''' </summary>
        Public FileUploadKey As System.Guid

        ''' <summary>
        ''' Spelled with its full namespace, but it is the same DataFormItem type that
        ''' SimpleDataListLoadRequest names through the import.
        ''' </summary>
        Public DataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Public SecurityContext As RequestSecurityContext

        ''' <summary>
        ''' The default is built as a Long from the string "0", so its type matches the field. The
        ''' element is written only for non-zero values, for example
        ''' &lt;TSLong&gt;42&lt;/TSLong&gt;.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>
        Public TSLong As Long = 0

        Public ChangeAgentProcessName As String

        ''' <summary>
        ''' Defaults to True through both the initializer and the attribute, so the element appears
        ''' only when a caller turns this off. Setting it to False writes
        ''' &lt;ProcessCreditCards&gt;false&lt;/ProcessCreditCards&gt;, and an omitted element reads
        ''' back as True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(True)>
        Public ProcessCreditCards As Boolean = True

        ''' <summary>
        ''' Same pattern as ProcessCreditCards: True is implied by omission, and only False is sent.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(True)>
        Public ProcessWorkflowTriggers As Boolean = True
    End Class

    ''' <summary>
    ''' Holds the form and record identity plus a set of opt-in flags that shape what is loaded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataFormLoadRequest
        Inherits ServiceRequest

        Public FormID As System.Guid

        Public FormName As String

        ''' <summary>
        ''' Has no default attribute, unlike ContextRecordID below, so Nothing omits the element and
        ''' an empty string sends an empty one.
        ''' </summary>
        Public RecordID As String

        ''' <summary>
        ''' Starts as "" and is omitted while it stays "". Setting it to Nothing is also omitted and
        ''' reads back as "".
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute("")>
        Public ContextRecordID As String = ""

        ''' <summary>
        ''' Each Include flag defaults to False through both the initializer and the attribute, so a
        ''' request that asks for nothing extra carries none of these elements.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public IncludeMetaData As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public IncludeDataFormAddIns As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public IncludeDataFormExtensions As Boolean = False

        Public SecurityContext As RequestSecurityContext

        ''' <summary>
        ''' The Exclude, Sanitize and IncludeFieldCharacteristics flags also default to False, so
        ''' each is serialized only when a caller turns it on.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public ExcludeValueTranslations As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public SanitizeHtmlFieldValues As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public IncludeFieldCharacteristics As Boolean = False

    End Class

    ''' <summary>
    ''' Identifies a form by ID and name and adds four opt-in flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataFormInstanceGetMetaDataRequest
        Inherits ServiceRequest

        Public FormID As System.Guid

        Public FormName As String

        ''' <summary>
        ''' All four flags follow the same rule: they are False by default, omitted at False, and
        ''' written only when True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public ReturnTemplateSpec As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public SkipLocalization As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public SkipCustomFieldCharacteristics As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public SkipSearchListReplacements As Boolean = False

    End Class

    ''' <summary>
    ''' Identifies a field within a catalog item by type, instance ID, field and parent-field names,
    ''' and adds parameter values, a security context and a form-field description.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DataFormGetDropDownValueListRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' An enum field without a default attribute, so its current member name is always written.
        ''' </summary>
        Public DataFormCatalogItemType As DataFormCatalogItemTypes

        Public CatalogItemInstanceID As System.Guid

        Public FieldID As String

        Public ParentFieldID As String

        ''' <summary>
        ''' ParameterValues and FormField are nested objects, and either one is omitted when left as
        ''' Nothing.
        ''' </summary>
        Public ParameterValues As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Public SecurityContext As RequestSecurityContext

        Public FormField As Eltelix.DorveTec.XmlTypes.FormField

    End Class

    ''' <summary>
    ''' Carries only DashboardID, which is always present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class DashboardGetMetaDataRequest
        Inherits ServiceRequest

        Public DashboardID As System.Guid

    End Class

    ''' <summary>
    ''' Carries both CurrencyId and IsoCurrencyCode. The Guid is always sent, and the code is sent
    ''' only when it is not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CurrencyGetRequest
        Inherits ServiceRequest

        Public CurrencyId As System.Guid

        Public IsoCurrencyCode As String

    End Class

    ''' <summary>
    ''' Names two currencies and adds an optional as-of date, a lookup type and an optional source
    ''' code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CurrencyExchangeRateGetLatestRequest
        Inherits ServiceRequest

        Public FromCurrencyId As System.Guid

        Public ToCurrencyId As System.Guid

        ''' <summary>
        ''' IsNullable lets Nothing travel as xsi:nil="true", which stays distinct from any actual
        ''' date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public AsOfDate As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' DefaultValue(1) and the initializer must describe the same value. Then a value left at
        ''' its default is omitted and reads back unchanged through the initializer.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(1)>
        Public TypeCode As CurrencyExchangeRateLookupType = CurrencyExchangeRateLookupType.DailyAndCorporate

        ''' <summary>
        ''' A nullable Guid marked IsNullable is sent as nil when Nothing. This differs from the
        ''' plain Guid fields above, which are always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public SourceCodeId As System.Nullable(Of System.Guid)

    End Class

    ''' <summary>
    ''' Carries only ExchangeRateId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CurrencyExchangeRateGetRequest
        Inherits ServiceRequest

        Public ExchangeRateId As System.Guid

    End Class

    ''' <summary>
    ''' Wraps an array of CreditCardInfo records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CreditCardVaultRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Serialized as a CreditCards wrapper with one child per entry. Nothing omits the wrapper
        ''' and reads back as Nothing, while an empty array writes an empty wrapper and reads back
        ''' as an empty array.
        ''' </summary>
        Public CreditCards() As CreditCardInfo

    End Class

    ''' <summary>
    ''' Pairs each description string with a Boolean. Both Booleans lack defaults and are always
    ''' sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CountryStateGetIDRequest
        Inherits ServiceRequest

        Public CountryDescription As String

        Public UseCountryAbbreviation As Boolean

        Public StateDescription As String

        Public UseStateAbbreviation As Boolean
    End Class

    ''' <summary>
    ''' Has no members beyond those inherited from ServiceRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CountryGetFormatsRequest
        Inherits ServiceRequest
    End Class

    ''' <summary>
    ''' Has no members beyond those inherited from ServiceRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class ConfigurationDataListRequest
        Inherits ServiceRequest
    End Class

    ''' <summary>
    ''' Carries only CatalogID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class ConfigurationDataInformationRequest
        Inherits ServiceRequest

        Public CatalogID As Guid

    End Class

    ''' <summary>
    ''' Carries one Name string, which is omitted when it is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class ConditionSettingExistsRequest
        Inherits ServiceRequest

        Public Name As String
    End Class

    ''' <summary>
    ''' Identifies a code table by name and ID, and adds two Boolean options.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableGetLookupInfoRequest
        Inherits ServiceRequest

        Public CodeTableName As String

        Public CodeTableID As Guid

        ''' <summary>
        ''' No default attribute, so False is still written explicitly.
        ''' </summary>
        Public ReturnEntryList As Boolean

        ''' <summary>
        ''' Uses the short DefaultValue form that the System.ComponentModel import allows. It is
        ''' True by default and omitted unless set to False.
        ''' </summary>
        <DefaultValue(True)>
        Public UseCodeTableEntrySecurity As Boolean = True
    End Class

    ''' <summary>
    ''' Carries only CodeTableName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableGetDescriptionRequest
        Inherits ServiceRequest

        Public CodeTableName As String

    End Class

    ''' <summary>
    ''' Holds one code table entry's identity, table reference, description, sequence, inactive flag
    ''' and site filter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryUpdateRequest
        Inherits ServiceRequest

        Public ID As Guid

        Public CodeTableID As Guid

        Public CodeTableName As String

        Public Description As String

        ''' <summary>
        ''' The initializer and attribute both use -1, so -1 produces no Sequence element and reads
        ''' back as -1. Assigning 0 writes &lt;Sequence&gt;0&lt;/Sequence&gt;.
        ''' </summary>
        <DefaultValue(-1)>
        Public Sequence As Integer = -1

        ''' <summary>
        ''' Sent only when the entry is marked inactive.
        ''' </summary>
        <DefaultValue(False)>
        Public Inactive As Boolean = False

        ''' <summary>
        ''' The field shares its name with its type. It is serialized as a nested element, or left
        ''' out when Nothing.
        ''' </summary>
        Public CodeTableSiteFilter As CodeTableSiteFilter
    End Class

    ''' <summary>
    ''' Names a code table and adds four Boolean options, each with a default attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryGetListRequest
        Inherits ServiceRequest

        Public CodeTableName As String

        ''' <summary>
        ''' IncludeInactive, RefreshCache and ReturnListSortMethod each default to False and are
        ''' written only when True.
        ''' </summary>
        <DefaultValue(False)>
        Public IncludeInactive As Boolean = False

        <DefaultValue(False)>
        Public RefreshCache As Boolean = False

        <DefaultValue(False)>
        Public ReturnListSortMethod As Boolean = False

        ''' <summary>
        ''' The only option here that defaults to True, so it appears in the XML only when a caller
        ''' sets it to False.
        ''' </summary>
        <DefaultValue(True)>
        Public UseCodeTableEntrySecurity As Boolean = True
    End Class

    ''' <summary>
    ''' Pairs a table name with a description string, and both are omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryGetIDRequest
        Inherits ServiceRequest

        Public CodeTableName As String

        Public Description As String
    End Class

    ''' <summary>
    ''' Pairs a table name with an entry Guid. The Guid is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryGetDescriptionRequest
        Inherits ServiceRequest

        Public CodeTableName As String

        Public ID As System.Guid

    End Class

    ''' <summary>
    ''' Carries the same two values as CodeTableEntryGetDescriptionRequest, declared in the opposite
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryGetDataRequest
        Inherits ServiceRequest

        Public ID As System.Guid

        Public CodeTableName As String

    End Class

    ''' <summary>
    ''' Identifies an entry by ID, table ID and table name. All three are sent whenever they are
    ''' set, and the two Guids are sent even when unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryDeleteRequest
        Inherits ServiceRequest

        Public ID As Guid

        Public CodeTableID As Guid

        Public CodeTableName As String
    End Class

    ''' <summary>
    ''' Has the same fields, defaults and serialization rules as CodeTableEntryUpdateRequest,
    ''' including the -1 Sequence default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CodeTableEntryAddRequest
        Inherits ServiceRequest

        Public ID As Guid

        Public CodeTableID As Guid

        Public CodeTableName As String

        Public Description As String

        <DefaultValue(-1)>
        Public Sequence As Integer = -1

        <DefaultValue(False)>
        Public Inactive As Boolean = False

        Public CodeTableSiteFilter As CodeTableSiteFilter
    End Class

    ''' <summary>
    ''' Names a catalog item through SourceInfo and ItemName, and adds five Boolean load options
    ''' with defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserLoadCatalogItemRequest
        Inherits ServiceRequest

        Public SourceInfo As SourceInfo

        Public ItemName As String

        ''' <summary>
        ''' ProcessDependencies and TrackLoadedItems default to True, so they are written only when
        ''' set to False.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(True)>
        Public ProcessDependencies As Boolean = True

        <System.ComponentModel.DefaultValueAttribute(True)>
        Public TrackLoadedItems As Boolean = True

        ''' <summary>
        ''' ForceReload defaults to False, while ForceReloadDependencies below defaults to True. An
        ''' untouched request therefore sends neither element, yet the two values differ.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public ForceReload As Boolean = False

        <System.ComponentModel.DefaultValueAttribute(True)>
        Public ForceReloadDependencies As Boolean = True

        ''' <summary>
        ''' Written only when set to True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public IgnoreSsrsFailOnReportSpecDependency As Boolean = False
    End Class

    ''' <summary>
    ''' Filters catalog items by type, catalog ID, instance ID, source and author, and adds an
    ''' option to include item XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserGetItemsRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Each entry is written as a CatalogItemType element inside a FilterTypes wrapper.
        ''' IsNullable:=False means an entry that is Nothing produces no element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CatalogItemType", IsNullable:=False)>
        Public FilterTypes() As Eltelix.DorveTec.XmlTypes.CatalogItemType

        ''' <summary>
        ''' Arrays of Guid have no item attribute, so each entry is written as a guid element inside
        ''' the wrapper. Nothing omits the whole wrapper.
        ''' </summary>
        Public FilterCatalogIDs() As System.Guid

        Public FilterInstanceIDs() As System.Guid

        ''' <summary>
        ''' This flag and the two filter strings are attributes. Each one is dropped while it equals
        ''' its default of False or "".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),
         System.ComponentModel.DefaultValueAttribute(False)>
        Public IncludeItemXml As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(),
         System.ComponentModel.DefaultValueAttribute("")>
        Public FilterSource As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(),
         System.ComponentModel.DefaultValueAttribute("")>
        Public FilterAuthor As String = ""

    End Class

    ''' <summary>
    ''' Looks up an item by ID and type. FindByInstanceID is written only when True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserGetItemByIDRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' The Guid and the CatalogItemType enum have no defaults, so both are always serialized.
        ''' </summary>
        Public ID As System.Guid

        Public CatalogItemType As Eltelix.DorveTec.XmlTypes.CatalogItemType

        <System.ComponentModel.DefaultValueAttribute(False)>
        Public FindByInstanceID As Boolean = False
    End Class

    ''' <summary>
    ''' Names an item through SourceInfo and ItemName, and adds one option.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserGetDependencyTreeRequest
        Inherits ServiceRequest

        Public SourceInfo As SourceInfo

        Public ItemName As String

        ''' <summary>
        ''' Left out of the XML unless set to True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)>
        Public ImmediateDependentsOnly As Boolean = False

    End Class

    ''' <summary>
    ''' Names an item and adds a Boolean without a default, which is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserGetCatalogResourceRequest
        Inherits ServiceRequest

        Public SourceInfo As SourceInfo

        Public ItemName As String

        Public IgnoreResourcePrefix As Boolean

    End Class

    ''' <summary>
    ''' Carries only the source and the item name. Each is omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class CatalogBrowserGetCatalogItemRequest
        Inherits ServiceRequest

        Public SourceInfo As SourceInfo

        Public ItemName As String
    End Class

    ''' <summary>
    ''' Pairs a status Guid with a TableKey string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class BusinessProcessOutputLoadRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Always written. TableKey on the next line is written only when it is not Nothing.
        ''' </summary>
        Public BusinessProcessStatusID As Guid
        Public TableKey As String
    End Class

    ''' <summary>
    ''' Carries only BusinessProcessID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class BusinessProcessInformationRequest
        Inherits ServiceRequest

        Public BusinessProcessID As Guid
    End Class

    ''' <summary>
    ''' All three members are attributes on the request element, and none has a default, so all
    ''' three are always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>
    Public Class BusinessProcessGenerateActiveXScriptRequest
        Inherits ServiceRequest

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public BusinessProcessID As Guid

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public ParameterSetID As Guid

        ''' <summary>
        ''' An enum attribute carries the member name of ActiveXScriptType.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public ScriptType As ActiveXScriptType

    End Class

End Namespace
