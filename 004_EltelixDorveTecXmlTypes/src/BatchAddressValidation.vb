' Holds the address descriptors of a batch type for XML serialization in the bb_dorvetec_batchtype
' namespace.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchAddressValidation

    ''' <summary>
    ''' Written as an AddressDescriptors wrapper with one AddressDescriptor child per entry; null
    ''' entries are skipped, and a null array writes no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AddressDescriptor", IsNullable:=false)>  _
    Public AddressDescriptors() As BatchAddressValidationAddressDescriptor

End Class
