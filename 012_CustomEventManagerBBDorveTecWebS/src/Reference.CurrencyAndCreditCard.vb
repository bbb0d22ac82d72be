' Defines XML-serializable reply and data classes for a web service API: drop-down value lists,
' dashboard metadata, currency and exchange-rate lookups, credit-card vault results and card
' details, and country/state ID lookups. Each class keeps its data in private fields behind public
' properties. Every setter stores the value and then raises PropertyChanged through a protected
' RaisePropertyChanged helper, so listeners see every assignment. XmlSerializer attributes fix the
' element order and names, and all types share one XML namespace. Some classes nest others: both
' exchange-rate replies wrap ExchangeRateProperties, the vault reply holds an array of per-card
' responses, and card details use a split date type. Nothing here validates or transforms values;
' the classes carry whatever the caller or serializer assigns.
Option Strict On
Option Explicit On



''' <summary>
''' Serializable permits runtime serialization, DebuggerStepThrough makes the debugger step over
''' these accessors, and XmlType places the type in the service's XML namespace. Every class below
''' has the same attribute block, so a nested object written by XmlSerializer stays in the same
''' namespace as its parent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataFormGetDropDownValueListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Enum-typed value with no initializer, so it holds the enum's underlying zero until it is
    ''' assigned.
    ''' </summary>
    Private valueDataTypeField As FormFieldDataType
    
    ''' <summary>
    ''' Initialised to False to match DefaultValue(false) on HasLabel. XmlSerializer leaves the
    ''' element out when the value equals that default, and reading a reply without it keeps this
    ''' initializer, so both sides agree on False.
    ''' </summary>
    Private hasLabelField As Boolean = false
    
    ''' <summary>
    ''' Nothing until set. The property hands out this same array reference, so changing an element
    ''' in place alters the reply without raising PropertyChanged.
    ''' </summary>
    Private itemsField() As DataFormDropDownValueListItem
    
    ''' <summary>
    ''' Paired with DefaultValue("") on DefaultImageKey, so an unassigned key is left out of the XML
    ''' and reads back as this initializer rather than Nothing.
    ''' </summary>
    Private defaultImageKeyField As String = ""
    
    ''' <summary>
    ''' Order gives the sequence in which XmlSerializer writes and expects elements. Once any member
    ''' of a class uses Order, every serialized element member must use it. A new element property
    ''' here would take Order 3, because DefaultImageKey is an attribute and takes no Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ValueDataType() As FormFieldDataType
        Get
            Return Me.valueDataTypeField
        End Get
        Set
            Me.valueDataTypeField = value
            ' Raised after the field is stored, so a handler that reads ValueDataType sees the new
            ' value. It fires on every assignment, including one that repeats the current value.
            Me.RaisePropertyChanged("ValueDataType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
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
    
    ''' <summary>
    ''' Serialized as a wrapper element holding one "li" element per entry. IsNullable false means a
    ''' Nothing entry produces no element rather than an xsi:nil one, so a round trip can return a
    ''' shorter array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("li", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property Items() As DataFormDropDownValueListItem()
        Get
            Return Me.itemsField
        End Get
        Set
            ' Replaces the whole array reference, which is the only way listeners are told that
            ' Items changed.
            Me.itemsField = value
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an XML attribute on the reply element rather than as a child element, so it has
    ''' no place in the Order sequence.
    ''' </summary>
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
    
    ''' <summary>
    ''' Each class declares its own event because none share a base type. Implements ties the VB
    ''' event to INotifyPropertyChanged, so binding code can subscribe through the interface.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a subclass can notify for its own properties. The name passed must match the
    ''' property name exactly, because listeners compare it as a string.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setters also work on objects
        ' nobody observes, such as those the deserializer is filling in.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries a UI descriptor and a list of XML data descriptors for a dashboard. Both are references
''' replaced as a whole, and neither is inspected here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DashboardGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private uiField As FlashDashSpecUIDescriptor
    
    ''' <summary>
    ''' Nothing until assigned, so readers should test it before iterating.
    ''' </summary>
    Private xmlDataItemsField() As FlashDashSpecXmlDataDescriptor
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UI() As FlashDashSpecUIDescriptor
        Get
            Return Me.uiField
        End Get
        Set
            Me.uiField = value
            Me.RaisePropertyChanged("UI")
        End Set
    End Property
    
    ''' <summary>
    ''' There is no XmlArrayItem attribute, so each entry is written under the element name
    ''' XmlSerializer derives from the item type.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property XmlDataItems() As FlashDashSpecXmlDataDescriptor()
        Get
            Return Me.xmlDataItemsField
        End Get
        Set
            Me.xmlDataItemsField = value
            Me.RaisePropertyChanged("XmlDataItems")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Returns a currency as an XML string together with its Guid. The string is stored as given and
''' never parsed here, so any checks on its shape belong to the caller.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CurrencyGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlSerializer escapes this text as element content, so the currency XML travels as a string
    ''' rather than as nested markup.
    ''' </summary>
    Private currencyXmlField As String
    
    Private currencyIdField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CurrencyXml() As String
        Get
            Return Me.currencyXmlField
        End Get
        Set
            Me.currencyXmlField = value
            Me.RaisePropertyChanged("CurrencyXml")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CurrencyId() As System.Guid
        Get
            Return Me.currencyIdField
        End Get
        Set
            Me.currencyIdField = value
            Me.RaisePropertyChanged("CurrencyId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same single-property shape as CurrencyExchangeRateGetReply. Both wrap ExchangeRateProperties, so
''' code that takes that type can serve either reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CurrencyExchangeRateGetLatestReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reassigning this reference notifies listeners of the reply. Changes made to the rate
    ''' object's own properties raise only that object's PropertyChanged, not this reply's.
    ''' </summary>
    Private exchangeRateField As ExchangeRateProperties
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExchangeRate() As ExchangeRateProperties
        Get
            Return Me.exchangeRateField
        End Get
        Set
            Me.exchangeRateField = value
            Me.RaisePropertyChanged("ExchangeRate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one exchange rate between two currencies. It carries each side's decimal digits and
''' rounding type, so a caller converting amounts has what it needs to round both ends.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExchangeRateProperties
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private exchangeRateIdField As System.Guid
    
    ''' <summary>
    ''' Decimal keeps the rate exact in base ten. For example, a rate of 1.2345 applied to 100 gives
    ''' exactly 123.45, with no binary rounding error.
    ''' </summary>
    Private rateField As Decimal
    
    ''' <summary>
    ''' A Date value with no time-zone offset attached; XmlSerializer writes it in xsd:dateTime
    ''' form.
    ''' </summary>
    Private asOfDateField As Date
    
    Private typeCodeField As CurrencyExchangeRateType
    
    Private sourceCodeIdField As System.Guid
    
    Private fromCurrencyIdField As System.Guid
    
    ''' <summary>
    ''' Byte limits the digit count to 0 through 255, and the value is stored without any check.
    ''' </summary>
    Private fromCurrencyDecimalDigitsField As Byte
    
    Private fromCurrencyRoundingTypeField As CurrencyRoundingType
    
    Private toCurrencyIdField As System.Guid
    
    Private toCurrencyDecimalDigitsField As Byte
    
    Private toCurrencyRoundingTypeField As CurrencyRoundingType
    
    ''' <summary>
    ''' Elements 0 to 10 follow the field order. Inserting a property in the middle means
    ''' renumbering every property after it, which changes the XML sequence the other side must
    ''' accept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExchangeRateId() As System.Guid
        Get
            Return Me.exchangeRateIdField
        End Get
        Set
            Me.exchangeRateIdField = value
            Me.RaisePropertyChanged("ExchangeRateId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Rate() As Decimal
        Get
            Return Me.rateField
        End Get
        Set
            Me.rateField = value
            Me.RaisePropertyChanged("Rate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AsOfDate() As Date
        Get
            Return Me.asOfDateField
        End Get
        Set
            Me.asOfDateField = value
            Me.RaisePropertyChanged("AsOfDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property TypeCode() As CurrencyExchangeRateType
        Get
            Return Me.typeCodeField
        End Get
        Set
            Me.typeCodeField = value
            Me.RaisePropertyChanged("TypeCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SourceCodeId() As System.Guid
        Get
            Return Me.sourceCodeIdField
        End Get
        Set
            Me.sourceCodeIdField = value
            Me.RaisePropertyChanged("SourceCodeId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property FromCurrencyId() As System.Guid
        Get
            Return Me.fromCurrencyIdField
        End Get
        Set
            Me.fromCurrencyIdField = value
            Me.RaisePropertyChanged("FromCurrencyId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property FromCurrencyDecimalDigits() As Byte
        Get
            Return Me.fromCurrencyDecimalDigitsField
        End Get
        Set
            Me.fromCurrencyDecimalDigitsField = value
            Me.RaisePropertyChanged("FromCurrencyDecimalDigits")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property FromCurrencyRoundingType() As CurrencyRoundingType
        Get
            Return Me.fromCurrencyRoundingTypeField
        End Get
        Set
            Me.fromCurrencyRoundingTypeField = value
            Me.RaisePropertyChanged("FromCurrencyRoundingType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ToCurrencyId() As System.Guid
        Get
            Return Me.toCurrencyIdField
        End Get
        Set
            Me.toCurrencyIdField = value
            Me.RaisePropertyChanged("ToCurrencyId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property ToCurrencyDecimalDigits() As Byte
        Get
            Return Me.toCurrencyDecimalDigitsField
        End Get
        Set
            Me.toCurrencyDecimalDigitsField = value
            Me.RaisePropertyChanged("ToCurrencyDecimalDigits")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property ToCurrencyRoundingType() As CurrencyRoundingType
        Get
            Return Me.toCurrencyRoundingTypeField
        End Get
        Set
            Me.toCurrencyRoundingTypeField = value
            Me.RaisePropertyChanged("ToCurrencyRoundingType")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Single-rate reply whose shape matches CurrencyExchangeRateGetLatestReply; the two differ only in
''' the class name and therefore the XML type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CurrencyExchangeRateGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private exchangeRateField As ExchangeRateProperties
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExchangeRate() As ExchangeRateProperties
        Get
            Return Me.exchangeRateField
        End Get
        Set
            Me.exchangeRateField = value
            Me.RaisePropertyChanged("ExchangeRate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Result for one card sent to the vault: a token Guid, a status enum and an error message. Nothing
''' in the class ties which fields are filled to which status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CreditCardVaultResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private tokenField As System.Guid
    
    Private statusField As CreditCardVaultStatus
    
    ''' <summary>
    ''' Nothing until assigned. With no IsNullable setting, a Nothing message is left out of the XML
    ''' rather than written as an empty element.
    ''' </summary>
    Private errorMessageField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Token() As System.Guid
        Get
            Return Me.tokenField
        End Get
        Set
            Me.tokenField = value
            Me.RaisePropertyChanged("Token")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Status() As CreditCardVaultStatus
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
            Me.RaisePropertyChanged("ErrorMessage")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a CreditCardVaultResponse array so that one reply can report on several cards.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CreditCardVaultReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private creditCardResponsesField() As CreditCardVaultResponse
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property CreditCardResponses() As CreditCardVaultResponse()
        Get
            Return Me.creditCardResponsesField
        End Get
        Set
            ' Only replacing the whole array raises PropertyChanged. Editing a response inside it
            ' raises only that response's own event.
            Me.creditCardResponsesField = value
            Me.RaisePropertyChanged("CreditCardResponses")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a card date as three independent integers rather than a Date. This lets it hold values a
''' Date would reject, such as a day of 0. No part is range-checked, and each part stays 0 until it
''' is set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CreditCardFuzzyDate
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private yearField As Integer
    
    Private monthField As Integer
    
    Private dayField As Integer
    
    ''' <summary>
    ''' For example, a date given only as month and year would have Year and Month set and Day left
    ''' at 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Year() As Integer
        Get
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
            Me.RaisePropertyChanged("Year")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Month() As Integer
        Get
            Return Me.monthField
        End Get
        Set
            Me.monthField = value
            Me.RaisePropertyChanged("Month")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Day() As Integer
        Get
            Return Me.dayField
        End Get
        Set
            Me.dayField = value
            Me.RaisePropertyChanged("Day")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Card details keyed by CardToken. Holder, number and issue number are plain strings stored
''' unaltered, so any masking or formatting happens outside this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CreditCardInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private cardTokenField As System.Guid
    
    Private cardHolderField As String
    
    Private cardNumberField As String
    
    ''' <summary>
    ''' Expiry and start date are separate references. Assigning one CreditCardFuzzyDate object to
    ''' both would make later edits to its fields show through both properties.
    ''' </summary>
    Private expirationDateField As CreditCardFuzzyDate
    
    Private validFromField As CreditCardFuzzyDate
    
    Private issueNumberField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CardToken() As System.Guid
        Get
            Return Me.cardTokenField
        End Get
        Set
            Me.cardTokenField = value
            Me.RaisePropertyChanged("CardToken")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CardHolder() As String
        Get
            Return Me.cardHolderField
        End Get
        Set
            Me.cardHolderField = value
            Me.RaisePropertyChanged("CardHolder")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CardNumber() As String
        Get
            Return Me.cardNumberField
        End Get
        Set
            Me.cardNumberField = value
            Me.RaisePropertyChanged("CardNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ExpirationDate() As CreditCardFuzzyDate
        Get
            Return Me.expirationDateField
        End Get
        Set
            Me.expirationDateField = value
            Me.RaisePropertyChanged("ExpirationDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ValidFrom() As CreditCardFuzzyDate
        Get
            Return Me.validFromField
        End Get
        Set
            Me.validFromField = value
            Me.RaisePropertyChanged("ValidFrom")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property IssueNumber() As String
        Get
            Return Me.issueNumberField
        End Get
        Set
            Me.issueNumberField = value
            Me.RaisePropertyChanged("IssueNumber")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Result of a country and state lookup, returning both IDs together as Guids.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CountryStateGetIDReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private countryIDField As System.Guid
    
    Private stateIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CountryID() As System.Guid
        Get
            Return Me.countryIDField
        End Get
        Set
            Me.countryIDField = value
            Me.RaisePropertyChanged("CountryID")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places StateID after CountryID in the serialized reply.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property StateID() As System.Guid
        Get
            Return Me.stateIDField
        End Get
        Set
            Me.stateIDField = value
            Me.RaisePropertyChanged("StateID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
