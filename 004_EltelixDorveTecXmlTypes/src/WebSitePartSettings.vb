Option Strict On
Option Explicit On

Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebDonationPart)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebMembershipPart)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WebInfinityPart)),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Public Class WebPartBase

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PartName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public PrimaryKey As Integer = 0

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebInfinityPart
    Inherits WebPartBase

    '''<remarks/>
    Public ContentRecord As WebContentRecord

    '''<remarks/>
    Public SecurityExceptions As WebSecurityExceptions

    '''<remarks/>
    Public CustomSecurityExceptions As WebSecurityExceptions

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ContentTypeID As Integer

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>
    Public ImportMethod As WebPartImportMethod = WebPartImportMethod.Manual

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DefaultAddFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public DefaultAddFormIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DefaultEditFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public DefaultEditFormIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DisplayControlTypeName As String

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebDonationPart
    Inherits WebPartBase

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public UseCustomConfirmationHtml As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ShoppingCartPageGuid As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AcknowledgementTemplateID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public ShelbyDonationId As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public UseShoppingCart As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowAnonymous As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowSingleGift As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public AllowRecurrence As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public AllowTributes As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowMultipleDesignations As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowOtherDesignation As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public DisplayPriorDesignations As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowCorporate As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowTruePledge As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowComments As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowCreditCards As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowDirectDebits As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowGiftAid As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowOtherAmount As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowPledges As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public AllowsEReceipts As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public NoMGPledges As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public RequireSource As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public RedirectPageID As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(GetType(Single), "0")> _
    Public MinimumGiftAmount As Single = 0

    ''' <summary>Gets/sets whether or not to show payment due date for pledges.</summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public ShowPledgePaymentDueDate As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public MerchantAccountID As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public RequireFirstName As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public RequireTitle As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public RequirePhone As Boolean = True

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebMembershipPart
    Inherits WebPartBase

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public UseCustomConfirmationHtml As String = ""

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("")> _
    Public AcknowledgementBlock As String = ""

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ShoppingCartPageGuid As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AcknowledgementTemplateID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public ShelbyMembershipId As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public UseShoppingCart As Boolean = True

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebContentRecord

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Property")> _
    Public [Property]() As WebPartProperty

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ContentRecords")> _
    Public ContentRecords() As WebContentRecords

End Class

''' <summary>
''' Defines a property value
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebPartProperty

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public FieldID As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public SpecialHandling As WebPartPropertySpecialType = WebPartPropertySpecialType.None

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute, _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public SkipOnUpdates As Boolean = True

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute, _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public IsCustomProperty As Boolean = False

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String

End Class

''' <summary>
''' Array of ContentRecord objects
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_webpagemodel")>  _
Public Class WebContentRecords

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ContentRecord")> _
    Public ContentRecord() As WebContentRecord

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AddFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public AddFormIDSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EditFormID As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public EditFormIDSpecified As Boolean

End Class
