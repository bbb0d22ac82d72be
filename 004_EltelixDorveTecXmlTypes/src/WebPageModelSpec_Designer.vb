Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webpagemodel"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_webpagemodel", IsNullable:=false)>  _
Partial Public NotInheritable Class WebPageModelSpec
    Inherits CatalogBase
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebRoles() As WebRole
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Folder", IsNullable:=false)>  _
    Public WebFolders() As WebFolder

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebImages() As WebImage

   '''<remarks/>
   <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
   Public WebStyleSheets() As WebStyleSheet

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebLayouts() As WebLayout
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebDeliveryChannels() As WebDeliveryChannel
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebForms() As WebForm
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebEmailTemplates() As WebEmailTemplate
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("MembershipPart", GetType(WebMembershipPart), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("DonationPart", GetType(WebDonationPart), IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayItemAttribute("InfinityPart", GetType(WebInfinityPart), IsNullable:=false)>  _
    Public WebParts() As WebPartBase
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebTemplates() As WebTemplate
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebPages() As WebPage
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebThemes() As WebTheme

    '''<remarks/>
    Public WebMicrositeSettings As WebMicrositeSettings

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebDocuments() As WebDocument
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebSiteSettings() As WebSiteSetting
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public WebTaskGroups() As WebTaskGroup
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(1)>  _
    Public ClientSitesID As Integer = 1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(1)>  _
    Public Version As Integer = 1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public LockArtifacts As Boolean = True
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public ArtifactPrefix As String = ""
End Class
