''' <summary>
''' Defines the FunctionalAreaSpec, the entity type 
''' description for the Functional Area
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_functionalarea"), _
 Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_functionalarea", IsNullable:=False), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class FunctionalAreaSpec
    Inherits CatalogBase


    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    ''' <summary>
    ''' Optional in the schema. Validate requires it once either resource key is set.
    ''' </summary>
    Public ResourceFile As ComponentIdentifier

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ImageKey As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SmallImageKey As String

    ''' <summary>
    ''' Has no DefaultValue attribute, so it is always written. It stays 0 when the XML omits it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Sequence As Integer

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public AppendSeparator As Boolean

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NameResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public DescriptionResourceKey As String

    ''' <summary>
    ''' This DefaultValue(True) and the one on IsCustomizable are matched by the constructor. The
    ''' serializer does not assign a field whose attribute is absent, so the constructor's True is
    ''' what an omitted attribute yields.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public Visible As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute(True)> _
    Public IsCustomizable As Boolean

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet("FunctionalAreaSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    ''' <summary>
    ''' With bValidate False, the XML is only deserialized. Otherwise the shared schema set, built
    ''' once from three schema files, is passed to the deserializer and Validate runs on the result.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As FunctionalAreaSpec
        If Not bValidate Then
            Return Common.CreateFromXML(Of FunctionalAreaSpec)(xml)
        End If

        Dim spec As FunctionalAreaSpec

        spec = Common.CreateFromXML(Of FunctionalAreaSpec)(xml, _schemaSet)
        Validate(spec)

        Return spec
    End Function
    ''' <summary>
    ''' Len treats Nothing and "" as no key. For example, NameResourceKey "AreaName" with no
    ''' ResourceFile element throws, while two empty keys need no ResourceFile.
    ''' </summary>
    Public Shared Sub Validate(ByVal spec As FunctionalAreaSpec)
        '   If we have a resource key specified for the table description
        '   then we need a resource file specified.
        If (Len(spec.NameResourceKey) > 0) OrElse (Len(spec.DescriptionResourceKey) > 0) Then
            If (spec.ResourceFile Is Nothing) Then
                Throw New Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this functional area.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Assigns each DefaultValue field its declared default, since an attribute equal to that
    ''' default is neither written on save nor set on load.
    ''' </summary>
    Public Sub New()
        Me.AppendSeparator = False
        Me.NameResourceKey = ""
        Me.DescriptionResourceKey = ""
        Me.Visible = True
        Me.IsCustomizable = True
    End Sub

End Class
