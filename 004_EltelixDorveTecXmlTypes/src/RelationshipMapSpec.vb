' Models a relationship map definition serialized with XmlSerializer. CreateFromXml always parses
' against the schema set that the shared constructor builds from the relationship map, common
' types and WSDL type schemas, whatever the validate flag says. The flag only decides whether the
' instance Validate step runs afterwards. The constructor sets ShowFilters and
' ShowRelationshipMapFilterCaption to the values in their DefaultValue attributes, so XML that
' omits those attributes still reads back with the defaults.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_relationshipmap"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_relationshipmap", IsNullable:=false)>  _
Partial Public NotInheritable Class RelationshipMapSpec
    Inherits Eltelix.DorveTec.XmlTypes.CatalogBase

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    Public ResourceFile As Eltelix.DorveTec.XmlTypes.ComponentIdentifier

    Public DataSource As RelationshipMapDataSource

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ContextRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
    Public ShowFilters As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
    Public ShowRelationshipMapFilterCaption As Boolean

    Shared Sub New()
        _schemaSet = CreateSchemaSet("RelationshipMapSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validate As Boolean) As RelationshipMapSpec
        Dim spec As RelationshipMapSpec = Common.CreateFromXML(Of RelationshipMapSpec)(xml, _schemaSet)
        If validate Then
            spec.Validate()
        End If
        Return spec
    End Function

    Private Sub Validate()

    End Sub

    Public Sub New()
        MyBase.New()
        '
        ' set default values
        '
        Me.ShowFilters = False
        Me.ShowRelationshipMapFilterCaption = True
    End Sub
End Class
