' Defines the XML-serializable configuration model for web page parts. A common base class carries
' each part's name, GUID and integer key. The derived donation, membership and content-record
' parts map their settings onto XML attributes or ordered child elements through
' System.Xml.Serialization attributes. Every property setter stores its backing field and then
' calls RaisePropertyChanged, so observers hear every assignment, including one that repeats the
' current value. Content-record parts hold a recursive tree in which a WebContentRecord carries
' WebPartProperty values and WebContentRecords groups, and each group again holds WebContentRecord
' arrays. Each DefaultValueAttribute matches its field initializer, so an attribute omitted on
' write reads back as the same value.
Option Strict On
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebDonationPart
    Inherits WebPartBase
    
    ''' <summary>
    ''' This string is the only WebDonationPart setting written as a child element; every other
    ''' setting becomes an attribute of the part element. Its empty-string initializer matches the
    ''' property's DefaultValue of "", so the serializer leaves an empty value out. A document that
    ''' lacks the element then reads back as "" rather than Nothing, because the initializer runs
    ''' when the serializer constructs the object.
    ''' </summary>
    Private useCustomConfirmationHtmlField As String = ""
    
    ''' <summary>
    ''' ShoppingCartPageGuid and AcknowledgementTemplateID declare no DefaultValue, so the
    ''' serializer writes both on every save whatever GUID they hold.
    ''' </summary>
    Private shoppingCartPageGuidField As System.Guid
    
    Private acknowledgementTemplateIDField As System.Guid
    
    ''' <summary>
    ''' The integer settings (this one, RedirectPageID and MerchantAccountID) start at 0 and declare
    ''' DefaultValue(0). A 0 is therefore omitted on write and restored by the initializer on read.
    ''' </summary>
    Private shelbyDonationIdField As Integer = 0
    
    ''' <summary>
    ''' Each Boolean initializer is paired with an identical DefaultValue on its property: true on
    ''' most flags, false on AllowRecurrence, AllowTributes, DisplayPriorDesignations and
    ''' RequireSource. Changing one side without the other breaks round-trips. For example, if this
    ''' initializer became false while DefaultValue stayed true, a saved True would be omitted as
    ''' equal to the default and then read back as False.
    ''' </summary>
    Private useShoppingCartField As Boolean = true
    
    Private allowAnonymousField As Boolean = true
    
    Private allowSingleGiftField As Boolean = true
    
    Private allowRecurrenceField As Boolean = false
    
    Private allowTributesField As Boolean = false
    
    Private allowMultipleDesignationsField As Boolean = true
    
    Private allowOtherDesignationField As Boolean = true
    
    Private displayPriorDesignationsField As Boolean = false
    
    Private allowCorporateField As Boolean = true
    
    Private allowTruePledgeField As Boolean = true
    
    Private allowCommentsField As Boolean = true
    
    Private allowCreditCardsField As Boolean = true
    
    Private allowDirectDebitsField As Boolean = true
    
    Private allowGiftAidField As Boolean = true
    
    Private allowOtherAmountField As Boolean = true
    
    Private allowPledgesField As Boolean = true
    
    Private allowsEReceiptsField As Boolean = true
    
    Private noMGPledgesField As Boolean = true
    
    Private requireSourceField As Boolean = false
    
    Private redirectPageIDField As Integer = 0
    
    ''' <summary>
    ''' The property builds its DefaultValue from GetType(Single) and the text "0", so the stored
    ''' default is a Single that compares equal to this 0. A zero minimum is therefore omitted from
    ''' the XML, just like the integer settings.
    ''' </summary>
    Private minimumGiftAmountField As Single = 0
    
    Private showPledgePaymentDueDateField As Boolean = true
    
    Private merchantAccountIDField As Integer = 0
    
    Private requireFirstNameField As Boolean = true
    
    Private requireTitleField As Boolean = true
    
    Private requirePhoneField As Boolean = true
    
    ''' <summary>
    ''' Order:=0 fixes this member's place among the type's child elements; once Order is used, the
    ''' serializer expects every element member of the type to carry one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property UseCustomConfirmationHtml() As String
        Get
            Return Me.useCustomConfirmationHtmlField
        End Get
        Set
            Me.useCustomConfirmationHtmlField = value
            ' The field is assigned before the event fires, so a handler that reads the property
            ' back sees the new value. The name string must match the property name exactly for
            ' listeners that filter on it, and a rename has to update it too.
            Me.RaisePropertyChanged("UseCustomConfirmationHtml")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ShoppingCartPageGuid() As System.Guid
        Get
            Return Me.shoppingCartPageGuidField
        End Get
        Set
            Me.shoppingCartPageGuidField = value
            Me.RaisePropertyChanged("ShoppingCartPageGuid")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AcknowledgementTemplateID() As System.Guid
        Get
            Return Me.acknowledgementTemplateIDField
        End Get
        Set
            Me.acknowledgementTemplateIDField = value
            Me.RaisePropertyChanged("AcknowledgementTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ShelbyDonationId() As Integer
        Get
            Return Me.shelbyDonationIdField
        End Get
        Set
            Me.shelbyDonationIdField = value
            Me.RaisePropertyChanged("ShelbyDonationId")
        End Set
    End Property
    
    ''' <summary>
    ''' Booleans serialize as lowercase text. Setting this to False writes UseShoppingCart="false",
    ''' while True matches the default and writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseShoppingCart() As Boolean
        Get
            Return Me.useShoppingCartField
        End Get
        Set
            Me.useShoppingCartField = value
            Me.RaisePropertyChanged("UseShoppingCart")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowAnonymous() As Boolean
        Get
            Return Me.allowAnonymousField
        End Get
        Set
            Me.allowAnonymousField = value
            Me.RaisePropertyChanged("AllowAnonymous")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowSingleGift() As Boolean
        Get
            Return Me.allowSingleGiftField
        End Get
        Set
            Me.allowSingleGiftField = value
            Me.RaisePropertyChanged("AllowSingleGift")
        End Set
    End Property
    
    ''' <summary>
    ''' This is one of the four flags that default to false, so only AllowRecurrence="true" ever
    ''' appears in the XML, and a missing attribute leaves the field false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowRecurrence() As Boolean
        Get
            Return Me.allowRecurrenceField
        End Get
        Set
            Me.allowRecurrenceField = value
            Me.RaisePropertyChanged("AllowRecurrence")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllowTributes() As Boolean
        Get
            Return Me.allowTributesField
        End Get
        Set
            Me.allowTributesField = value
            Me.RaisePropertyChanged("AllowTributes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowMultipleDesignations() As Boolean
        Get
            Return Me.allowMultipleDesignationsField
        End Get
        Set
            Me.allowMultipleDesignationsField = value
            Me.RaisePropertyChanged("AllowMultipleDesignations")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowOtherDesignation() As Boolean
        Get
            Return Me.allowOtherDesignationField
        End Get
        Set
            Me.allowOtherDesignationField = value
            Me.RaisePropertyChanged("AllowOtherDesignation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property DisplayPriorDesignations() As Boolean
        Get
            Return Me.displayPriorDesignationsField
        End Get
        Set
            Me.displayPriorDesignationsField = value
            Me.RaisePropertyChanged("DisplayPriorDesignations")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowCorporate() As Boolean
        Get
            Return Me.allowCorporateField
        End Get
        Set
            Me.allowCorporateField = value
            Me.RaisePropertyChanged("AllowCorporate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowTruePledge() As Boolean
        Get
            Return Me.allowTruePledgeField
        End Get
        Set
            Me.allowTruePledgeField = value
            Me.RaisePropertyChanged("AllowTruePledge")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowComments() As Boolean
        Get
            Return Me.allowCommentsField
        End Get
        Set
            Me.allowCommentsField = value
            Me.RaisePropertyChanged("AllowComments")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowCreditCards() As Boolean
        Get
            Return Me.allowCreditCardsField
        End Get
        Set
            Me.allowCreditCardsField = value
            Me.RaisePropertyChanged("AllowCreditCards")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowDirectDebits() As Boolean
        Get
            Return Me.allowDirectDebitsField
        End Get
        Set
            Me.allowDirectDebitsField = value
            Me.RaisePropertyChanged("AllowDirectDebits")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowGiftAid() As Boolean
        Get
            Return Me.allowGiftAidField
        End Get
        Set
            Me.allowGiftAidField = value
            Me.RaisePropertyChanged("AllowGiftAid")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowOtherAmount() As Boolean
        Get
            Return Me.allowOtherAmountField
        End Get
        Set
            Me.allowOtherAmountField = value
            Me.RaisePropertyChanged("AllowOtherAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowPledges() As Boolean
        Get
            Return Me.allowPledgesField
        End Get
        Set
            Me.allowPledgesField = value
            Me.RaisePropertyChanged("AllowPledges")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property AllowsEReceipts() As Boolean
        Get
            Return Me.allowsEReceiptsField
        End Get
        Set
            Me.allowsEReceiptsField = value
            Me.RaisePropertyChanged("AllowsEReceipts")
        End Set
    End Property
    
    ''' <summary>
    ''' This flag defaults to true like most others here, so it shows up in the XML only as
    ''' NoMGPledges="false".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property NoMGPledges() As Boolean
        Get
            Return Me.noMGPledgesField
        End Get
        Set
            Me.noMGPledgesField = value
            Me.RaisePropertyChanged("NoMGPledges")
        End Set
    End Property
    
    ''' <summary>
    ''' RequireSource starts false and defaults to false, so it is written only when set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property RequireSource() As Boolean
        Get
            Return Me.requireSourceField
        End Get
        Set
            Me.requireSourceField = value
            Me.RaisePropertyChanged("RequireSource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property RedirectPageID() As Integer
        Get
            Return Me.redirectPageIDField
        End Get
        Set
            Me.redirectPageIDField = value
            Me.RaisePropertyChanged("RedirectPageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Single), "0")>  _
    Public Property MinimumGiftAmount() As Single
        Get
            Return Me.minimumGiftAmountField
        End Get
        Set
            ' The setter accepts any Single, including negatives, and stores it unchanged; no
            ' range check is applied here.
            Me.minimumGiftAmountField = value
            Me.RaisePropertyChanged("MinimumGiftAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ShowPledgePaymentDueDate() As Boolean
        Get
            Return Me.showPledgePaymentDueDateField
        End Get
        Set
            Me.showPledgePaymentDueDateField = value
            Me.RaisePropertyChanged("ShowPledgePaymentDueDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MerchantAccountID() As Integer
        Get
            Return Me.merchantAccountIDField
        End Get
        Set
            Me.merchantAccountIDField = value
            Me.RaisePropertyChanged("MerchantAccountID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property RequireFirstName() As Boolean
        Get
            Return Me.requireFirstNameField
        End Get
        Set
            Me.requireFirstNameField = value
            Me.RaisePropertyChanged("RequireFirstName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property RequireTitle() As Boolean
        Get
            Return Me.requireTitleField
        End Get
        Set
            Me.requireTitleField = value
            Me.RaisePropertyChanged("RequireTitle")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property RequirePhone() As Boolean
        Get
            Return Me.requirePhoneField
        End Get
        Set
            Me.requirePhoneField = value
            Me.RaisePropertyChanged("RequirePhone")
        End Set
    End Property
End Class

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebDonationPart)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebInfinityPart)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebMembershipPart)),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class WebPartBase
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This state is shared by every part type. The XmlInclude attributes on the class let a
    ''' serializer built for WebPartBase read and write the three derived parts, tagging each
    ''' instance with an xsi:type naming its concrete class. PartName has no DefaultValue and is
    ''' written whenever it is not Nothing.
    ''' </summary>
    Private partNameField As String
    
    ''' <summary>
    ''' ID has no DefaultValue and, being a Guid structure, is never Nothing, so it is written on
    ''' every save.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' PrimaryKey starts at 0 with DefaultValue(0), so a 0 key is left out of the XML and read back
    ''' as 0.
    ''' </summary>
    Private primaryKeyField As Integer = 0
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PartName() As String
        Get
            Return Me.partNameField
        End Get
        Set
            Me.partNameField = value
            Me.RaisePropertyChanged("PartName")
        End Set
    End Property
    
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
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property PrimaryKey() As Integer
        Get
            Return Me.primaryKeyField
        End Get
        Set
            Me.primaryKeyField = value
            Me.RaisePropertyChanged("PrimaryKey")
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic lets only the declaring class use RaiseEvent on this event. The derived parts'
    ''' setters therefore go through the protected RaisePropertyChanged helper below instead of
    ''' raising it themselves.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so no null check is needed. Each
        ' call builds new event args that carry only the property name, with no old or new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebMembershipPart
    Inherits WebPartBase
    
    ''' <summary>
    ''' WebMembershipPart declares its own shopping-cart, acknowledgement and confirmation members
    ''' rather than sharing WebDonationPart's, so edits to one class do not carry over to the other.
    ''' Its two string members are the only child elements, written in Order 0 then 1. Both start as
    ''' "" and match their DefaultValue, so an empty value is omitted.
    ''' </summary>
    Private useCustomConfirmationHtmlField As String = ""
    
    Private acknowledgementBlockField As String = ""
    
    Private shoppingCartPageGuidField As System.Guid
    
    Private acknowledgementTemplateIDField As System.Guid
    
    ''' <summary>
    ''' ShelbyMembershipId starts at 0 with DefaultValue(0), the same pairing as the donation part's
    ''' integer settings.
    ''' </summary>
    Private shelbyMembershipIdField As Integer = 0
    
    ''' <summary>
    ''' UseShoppingCart starts true with DefaultValue(true), so only UseShoppingCart="false" is ever
    ''' written.
    ''' </summary>
    Private useShoppingCartField As Boolean = true
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UseCustomConfirmationHtml() As String
        Get
            Return Me.useCustomConfirmationHtmlField
        End Get
        Set
            Me.useCustomConfirmationHtmlField = value
            Me.RaisePropertyChanged("UseCustomConfirmationHtml")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AcknowledgementBlock() As String
        Get
            Return Me.acknowledgementBlockField
        End Get
        Set
            Me.acknowledgementBlockField = value
            Me.RaisePropertyChanged("AcknowledgementBlock")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ShoppingCartPageGuid() As System.Guid
        Get
            Return Me.shoppingCartPageGuidField
        End Get
        Set
            Me.shoppingCartPageGuidField = value
            Me.RaisePropertyChanged("ShoppingCartPageGuid")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AcknowledgementTemplateID() As System.Guid
        Get
            Return Me.acknowledgementTemplateIDField
        End Get
        Set
            Me.acknowledgementTemplateIDField = value
            Me.RaisePropertyChanged("AcknowledgementTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ShelbyMembershipId() As Integer
        Get
            Return Me.shelbyMembershipIdField
        End Get
        Set
            Me.shelbyMembershipIdField = value
            Me.RaisePropertyChanged("ShelbyMembershipId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property UseShoppingCart() As Boolean
        Get
            Return Me.useShoppingCartField
        End Get
        Set
            Me.useShoppingCartField = value
            Me.RaisePropertyChanged("UseShoppingCart")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebInfinityPart
    Inherits WebPartBase
    
    ''' <summary>
    ''' Unlike the other parts, this one carries structured content: a WebContentRecord tree plus
    ''' two WebSecurityExceptions values, written as child elements in Order 0 to 2. These object
    ''' fields start as Nothing, and the serializer leaves each one out of the XML while it stays
    ''' that way.
    ''' </summary>
    Private contentRecordField As WebContentRecord
    
    Private securityExceptionsField As WebSecurityExceptions
    
    Private customSecurityExceptionsField As WebSecurityExceptions
    
    ''' <summary>
    ''' ContentTypeID has neither an initializer nor a DefaultValue, so it starts at 0 and is
    ''' written on every save, even when 0.
    ''' </summary>
    Private contentTypeIDField As Integer
    
    ''' <summary>
    ''' The property declares DefaultValue(0), and the serializer compares the current value against
    ''' it to decide whether to omit the attribute. A document without the attribute leaves this
    ''' Manual initializer in place.
    ''' </summary>
    Private importMethodField As WebPartImportMethod = WebPartImportMethod.Manual
    
    ''' <summary>
    ''' The serializer writes DefaultAddFormID only while DefaultAddFormIDSpecified is True, and it
    ''' sets that flag to True when it reads the attribute back. Assigning the GUID alone does not
    ''' set the flag, so a caller who sets DefaultAddFormID without also setting
    ''' DefaultAddFormIDSpecified loses the value on save.
    ''' </summary>
    Private defaultAddFormIDField As System.Guid
    
    Private defaultAddFormIDFieldSpecified As Boolean
    
    Private defaultEditFormIDField As System.Guid
    
    Private defaultEditFormIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' This string attribute has no default; it is written whenever it is not Nothing and left out
    ''' otherwise.
    ''' </summary>
    Private displayControlTypeNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ContentRecord() As WebContentRecord
        Get
            Return Me.contentRecordField
        End Get
        Set
            Me.contentRecordField = value
            Me.RaisePropertyChanged("ContentRecord")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SecurityExceptions() As WebSecurityExceptions
        Get
            Return Me.securityExceptionsField
        End Get
        Set
            Me.securityExceptionsField = value
            Me.RaisePropertyChanged("SecurityExceptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CustomSecurityExceptions() As WebSecurityExceptions
        Get
            Return Me.customSecurityExceptionsField
        End Get
        Set
            Me.customSecurityExceptionsField = value
            Me.RaisePropertyChanged("CustomSecurityExceptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContentTypeID() As Integer
        Get
            Return Me.contentTypeIDField
        End Get
        Set
            Me.contentTypeIDField = value
            Me.RaisePropertyChanged("ContentTypeID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ImportMethod() As WebPartImportMethod
        Get
            Return Me.importMethodField
        End Get
        Set
            Me.importMethodField = value
            Me.RaisePropertyChanged("ImportMethod")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultAddFormID() As System.Guid
        Get
            Return Me.defaultAddFormIDField
        End Get
        Set
            Me.defaultAddFormIDField = value
            Me.RaisePropertyChanged("DefaultAddFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still pairs it with
    ''' DefaultAddFormID by name (the property name plus Specified), so renaming either property
    ''' breaks the pairing silently.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultAddFormIDSpecified() As Boolean
        Get
            Return Me.defaultAddFormIDFieldSpecified
        End Get
        Set
            Me.defaultAddFormIDFieldSpecified = value
            Me.RaisePropertyChanged("DefaultAddFormIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultEditFormID() As System.Guid
        Get
            Return Me.defaultEditFormIDField
        End Get
        Set
            Me.defaultEditFormIDField = value
            Me.RaisePropertyChanged("DefaultEditFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the same pairing for DefaultEditFormID. The two Specified flags are independent, so
    ''' either form ID can be saved without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultEditFormIDSpecified() As Boolean
        Get
            Return Me.defaultEditFormIDFieldSpecified
        End Get
        Set
            Me.defaultEditFormIDFieldSpecified = value
            Me.RaisePropertyChanged("DefaultEditFormIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayControlTypeName() As String
        Get
            Return Me.displayControlTypeNameField
        End Get
        Set
            Me.displayControlTypeNameField = value
            Me.RaisePropertyChanged("DisplayControlTypeName")
        End Set
    End Property
End Class

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebContentRecord
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A record is a list of WebPartProperty values followed by named child groups. Naming each
    ''' array in XmlElement makes it a run of repeated Property or ContentRecords elements directly
    ''' inside the record, with no wrapping element. Both arrays start as Nothing and then produce
    ''' no elements at all.
    ''' </summary>
    Private propertyField() As WebPartProperty
    
    Private contentRecordsField() As WebContentRecords
    
    ''' <summary>
    ''' The identifier is bracketed because Property is a Visual Basic keyword; the XML element name
    ''' comes from the attribute, not from the identifier.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Property", Order:=0)>  _
    Public Property [Property]() As WebPartProperty()
        Get
            Return Me.propertyField
        End Get
        Set
            Me.propertyField = value
            Me.RaisePropertyChanged("Property")
        End Set
    End Property
    
    ''' <summary>
    ''' Each WebContentRecords entry holds further WebContentRecord arrays, so records nest to any
    ''' depth. Code that walks the tree has to recurse, and it meets Nothing at any level where no
    ''' array was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ContentRecords", Order:=1)>  _
    Public Property ContentRecords() As WebContentRecords()
        Get
            Return Me.contentRecordsField
        End Get
        Set
            Me.contentRecordsField = value
            ' Only replacing the whole array raises PropertyChanged. The getter hands back the
            ' stored array itself, so changing an element in place alters this record without any
            ' notification.
            Me.RaisePropertyChanged("ContentRecords")
        End Set
    End Property

    ''' <summary>
    ''' WebContentRecord does not inherit WebPartBase, so it declares its own event and helper.
    ''' Nothing forwards a nested record's change to its parent group or to the owning
    ''' WebInfinityPart, so a listener must subscribe to every object it wants to watch.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebPartProperty
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each instance serializes as one Property element: FieldID, SpecialHandling, SkipOnUpdates
    ''' and IsCustomProperty become attributes, and Value becomes the element's text. For example,
    ''' FieldID "Title", SkipOnUpdates False, Value "Home" and the other members at their defaults
    ''' write &lt;Property FieldID="Title" SkipOnUpdates="false"&gt;Home&lt;/Property&gt;.
    ''' </summary>
    Private fieldIDField As String
    
    ''' <summary>
    ''' The property declares DefaultValue(0), and the attribute is omitted only when the value
    ''' equals that default. A missing attribute leaves this None initializer in place.
    ''' </summary>
    Private specialHandlingField As WebPartPropertySpecialType = WebPartPropertySpecialType.None
    
    ''' <summary>
    ''' SkipOnUpdates starts and defaults to true, so it appears only as "false". IsCustomProperty
    ''' below works the other way round and is written only when true.
    ''' </summary>
    Private skipOnUpdatesField As Boolean = true
    
    Private isCustomPropertyField As Boolean = false
    
    ''' <summary>
    ''' Value has no initializer, so a newly built property holds Nothing until it is assigned or
    ''' read from XML.
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property SpecialHandling() As WebPartPropertySpecialType
        Get
            Return Me.specialHandlingField
        End Get
        Set
            Me.specialHandlingField = value
            Me.RaisePropertyChanged("SpecialHandling")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SkipOnUpdates() As Boolean
        Get
            Return Me.skipOnUpdatesField
        End Get
        Set
            Me.skipOnUpdatesField = value
            Me.RaisePropertyChanged("SkipOnUpdates")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsCustomProperty() As Boolean
        Get
            Return Me.isCustomPropertyField
        End Get
        Set
            Me.isCustomPropertyField = value
            Me.RaisePropertyChanged("IsCustomProperty")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText makes the string the element's character content instead of an attribute or child
    ''' element. Because this type has only attributes and text, none of its members needs an Order.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Partial Public Class WebContentRecords
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A named group of child records, written as one ContentRecords element whose repeated
    ''' ContentRecord children are the array's items. These items are WebContentRecord instances
    ''' that can hold ContentRecords arrays of their own, which closes the recursion begun in
    ''' WebContentRecord.
    ''' </summary>
    Private contentRecordField() As WebContentRecord
    
    ''' <summary>
    ''' Name has no default and is written as an attribute whenever it is not Nothing.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' AddFormID pairs with AddFormIDSpecified the same way WebInfinityPart pairs its default form
    ''' IDs: the GUID is saved only while the flag is True.
    ''' </summary>
    Private addFormIDField As System.Guid
    
    Private addFormIDFieldSpecified As Boolean
    
    Private editFormIDField As System.Guid
    
    Private editFormIDFieldSpecified As Boolean
    
    ''' <summary>
    ''' Order:=0 is given even though this is the type's only element member, which keeps the
    ''' ordering rule satisfied if another element is added later.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ContentRecord", Order:=0)>  _
    Public Property ContentRecord() As WebContentRecord()
        Get
            Return Me.contentRecordField
        End Get
        Set
            Me.contentRecordField = value
            Me.RaisePropertyChanged("ContentRecord")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddFormID() As System.Guid
        Get
            Return Me.addFormIDField
        End Get
        Set
            Me.addFormIDField = value
            Me.RaisePropertyChanged("AddFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this flag to True when it finds an AddFormID attribute on read. Code
    ''' that builds a group by hand must set it itself, or AddFormID is dropped on save.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AddFormIDSpecified() As Boolean
        Get
            Return Me.addFormIDFieldSpecified
        End Get
        Set
            Me.addFormIDFieldSpecified = value
            Me.RaisePropertyChanged("AddFormIDSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EditFormID() As System.Guid
        Get
            Return Me.editFormIDField
        End Get
        Set
            Me.editFormIDField = value
            Me.RaisePropertyChanged("EditFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' EditFormIDSpecified is independent of AddFormIDSpecified, so a group can record an edit form
    ''' without an add form, or the reverse.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EditFormIDSpecified() As Boolean
        Get
            Return Me.editFormIDFieldSpecified
        End Get
        Set
            Me.editFormIDFieldSpecified = value
            Me.RaisePropertyChanged("EditFormIDSpecified")
        End Set
    End Property

    ''' <summary>
    ''' This event belongs to the group alone. Changes inside the records it holds raise events only
    ''' on those records, not here.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' As in the other classes, the event fires on every set, without comparing the new value
        ' with the old one.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
