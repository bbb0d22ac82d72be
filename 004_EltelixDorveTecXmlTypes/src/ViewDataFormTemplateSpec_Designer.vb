Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_viewdataformtemplate"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_viewdataformtemplate", IsNullable:=false)>  _
Partial Public Class ViewDataFormTemplateSpec
    Inherits CatalogBase
    
    '''<remarks/>
    Public ResourceFile As ComponentIdentifier
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation)),  _
     System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPCatalogImplementation))>  _
    Public Item As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As FormMetaData
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition")>  _
    Public AlterExistingPages As AlterExistingPagesDescriptor
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")>  _
    Public DataFormExtension As DataFormExtension
    
    '''<remarks/>
    Public LastUpdatedSource As DataLastUpdatedSource
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataFormInstanceID As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public RecordType As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public HasID As Boolean = True
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public NoSecurityRequired As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")>  _
    Public SecurityUIFolder As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public SecurityUIDisplayFeature As Boolean = True
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public HelpKey As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public BPSecurityRecordIDIsParameterSetID As Boolean = False
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public OwnerIDMapperID As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public FormHeader As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public FormHeaderResourceKey As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public NameUIOverride As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public MartKey As String = ""
End Class
