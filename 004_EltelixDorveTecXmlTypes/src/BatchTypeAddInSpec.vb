''' <summary>
''' An add-in for a batch type, read from the bb_dorvetec_batchtypeaddin namespace: the component
''' that implements it and the batch type it attaches to.
''' </summary>
<System.Serializable(), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_batchtypeaddin"), _
 System.Xml.Serialization.XmlRoot(Namespace:="bb_dorvetec_batchtypeaddin", IsNullable:=False), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public NotInheritable Class BatchTypeAddInSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("BatchTypeAddInSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    Public BatchTypeAddIn As ComponentIdentifier

    <System.Xml.Serialization.XmlAttribute()> _
    Public BatchTypeCatalogID As System.Guid

    ''' <summary>
    ''' With bValidate the XML is checked against BatchTypeAddInSpec.xsd while it is read; without it, it is only deserialized.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As BatchTypeAddInSpec
        Return Common.CreateFromXML(Of BatchTypeAddInSpec)(xml, _schemaSet, bValidate)
    End Function
End Class
