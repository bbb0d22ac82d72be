' Describes one address entry for batch address validation: the edit data form to use, a display
' name with its resource key, and string field IDs naming which form fields hold each address part
' and related values. Every member is an XML attribute in bb_dorvetec_batchtype, so a string left
' null is simply missing from the written XML.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchAddressValidationAddressDescriptor

    ''' <summary>
    ''' A Guid can't be null, so this attribute is always written, unlike the string members below.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EditDataFormID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public NameResourceKey As String

    ''' <summary>
    ''' Each field-ID member holds a field identifier as text; nothing here checks that the named
    ''' field exists or that two members differ.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AddressFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CityFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PostcodeFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public StateFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CountryFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DPCFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public LOTFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CARTFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CertificationDataFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CongressionalDistrictFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CountyFieldID As String

    ''' <summary>
    ''' OmitFromValidationFieldID, AddressIDFieldID and ParentFieldID are field IDs like the address
    ''' parts, and this class neither reads nor interprets them.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public OmitFromValidationFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AddressIDFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ParentFieldID As String
End Class
