' Defines the XML-serialized specification of an ID mapper, which relates a source record type to
' a target record type through either a CLR or a stored-procedure implementation. CreateFromXML
' deserializes the text. When bValidate is True, it uses a shared schema set built once in the
' shared constructor and then calls Validate. Validate hands an SP implementation to
' SPCatalogImplementation.Validate together with the spec's CatalogType. ImplementationType here
' comes from Common.GetCatalogImplementationType instead of a local type test.
Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Defines the IDMapperSpec, the entity type 
''' description for the ID Mapper
''' </summary>
<SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_idmapper"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_idmapper", IsNullable:=False), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public NotInheritable Class IDMapperSpec
	Inherits CatalogBase

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    ''' <summary>
    ''' Holds a CLRCatalogImplementation for CLRIDMapper or an SPCatalogImplementation for
    ''' SPIDMapper.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRIDMapper", GetType(CLRCatalogImplementation)), _
     System.Xml.Serialization.XmlElementAttribute("SPIDMapper", GetType(SPCatalogImplementation))> _
    Public Item As Object

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SourceRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TargetRecordType As String

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet("IDMapperSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As IDMapperSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of IDMapperSpec)(xml)
        End If

        Dim spec As IDMapperSpec

        spec = Common.CreateFromXML(Of IDMapperSpec)(xml, _schemaSet)
        Validate(spec)

        Return spec
    End Function

	Public Shared Sub Validate(ByVal spec As IDMapperSpec)

        ' Only SP mappers get further checks. CLR mappers rely on the schema alone.
        If (spec.ImplementationType = CatalogImplementationType.SP) Then
            Dim impl As SPCatalogImplementation = DirectCast(spec.Item, SPCatalogImplementation)

            SPCatalogImplementation.Validate(impl, spec.CatalogType)
        End If

	End Sub

	Public ReadOnly Property ImplementationType() As CatalogImplementationType
		Get
			' Delegates classification of Item to Common, which HasCLRImplementation and Validate
			' both depend on.
			Return Common.GetCatalogImplementationType(Item)
		End Get
	End Property

	'   A convenience property to test whether this catalog implmentaiton
	'   has a clr implementation.
	<XmlIgnoreAttribute()> _
	Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
		Get
			Return (Me.ImplementationType = CatalogImplementationType.CLR)
		End Get
	End Property

End Class
