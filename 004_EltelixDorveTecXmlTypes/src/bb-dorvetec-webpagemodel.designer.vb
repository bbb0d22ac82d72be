Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPageType
    Other
    Donation
    Program
    Payment
    [Event]
    Membership
    Sample
    BBPay
    Privacy
    Home
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Enum WebFolderType
    Pages
    EmailProjects
    Images
    eCards
    CustomForms
    PartCategory
    Action
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPartImportMethod
    Manual
    Auto
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Enum WebPartPropertySpecialType
    None
    ImageID
    ImageURL
    ContentID
    PageID
    EmailTemplateID
    DefaultMerchantAccountID
    HTML
    FormID
    DocumentID
    ThemeID
    RoleID
    PartID
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel")>  _
Public Enum WebThemeDefaultStylesToInclude
    All
    None
    DefaultClassesOnly
    PartDefaultsOnly
End Enum
