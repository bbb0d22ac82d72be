' Defines the XML data shapes for exchanging saved query instances with a web service, along with
' the enums those shapes and the service use. XmlSerializer maps each public field either to an
' XML attribute (identifiers, names, audit stamps, flags) or to a child element (the filter, ID
' set details, role list and query definition). SmartQueryInstance takes its SecurityLevel from
' the SmartQueryInstanceSecurityLevel enum. The reply class repeats the instance's ownership and
' audit attributes and adds SmartQueryInstanceID and IDSetRegisterID. Both classes use the same
' defaulting pattern for OthersCanModify and the empty-string and minimum-date attributes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceProxy
    
    ''' <summary>
    ''' When a field equals its DefaultValue, XmlSerializer does not write its attribute: empty
    ''' strings, DateTime.MinValue dates, SecurityLevel 0 (AllRoles) and OthersCanModify True are
    ''' all omitted. On reading, an absent attribute leaves the field at its construction value. For
    ''' example, OthersCanModify = True is not written, and reading it back gives True only because
    ''' of the "= true" initializer; without that initializer it would come back False. Likewise, an
    ''' omitted Description deserializes as Nothing, not "". Mobilize and IsFavorite are written as
    ''' xsi:nil when Nothing. Each PermissionedRoles entry is an "r" element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SmartQueryInstance
        
        '''<remarks/>
        Public Filter As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        
        '''<remarks/>
        Public IDSetInfo As SmartQueryInstanceIDSetInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Mobilize As System.Nullable(Of Boolean)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public IsFavorite As System.Nullable(Of Boolean)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
        Public PermissionedRoles() As SmartQueryInstancePermissionedRole
        
        '''<remarks/>
        Public SmartQuery As SmartQuery
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Description As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SiteID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public AddedByID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public AddedByUserName As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ChangedByID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ChangedByUserName As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
        Public DateAdded As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
        Public DateChanged As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public CategoryID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DefaultDataFormID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public FolderID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Owner As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public OwnerID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public OthersCanModify As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(0)>  _
        Public SecurityLevel As SmartQueryInstanceSecurityLevel
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SmartQueryInstanceSaveReply
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SmartQueryInstanceID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public AddedByID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public AddedByUserName As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ChangedByID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ChangedByUserName As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
        Public DateAdded As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
        Public DateChanged As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public Owner As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public OwnerID As System.Guid
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public OthersCanModify As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public IDSetRegisterID As System.Guid
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Enum SortOrder
        
        '''<remarks/>
        Ascending = 0
        
        '''<remarks/>
        Descending = 1
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Enum SourceType
        
        '''<remarks/>
        Assembly = 0
        
        '''<remarks/>
        Xml = 1
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Enum SmartQueryInstanceSecurityLevel
        
        '''<remarks/>
        AllRoles = 0
        
        '''<remarks/>
        SelectedRoles = 1
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Enum SmartQueryInstanceUserGrantedSecurityType
        
        '''<remarks/>
        Run = 0
        
        '''<remarks/>
        Edit = 1
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Enum StatusCode
        
        '''<remarks/>
        [Error] = 0
        
        '''<remarks/>
        Warning = 1
        
        '''<remarks/>
        Confirmed = 2
    End Enum
    
End Namespace
