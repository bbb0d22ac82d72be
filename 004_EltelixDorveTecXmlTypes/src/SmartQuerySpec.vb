' Holds a smart query definition: the table-valued function behind it, its form, its output, its
' sort fields and any changes to existing pages. CreateFromXML deserializes through Common. When
' asked to validate, it uses a cached schema set and then runs Validate, which checks only the
' form metadata. SmartQueryFormDefinition wraps the form metadata on its own, with a matching
' CreateFromXML and Validate, and keeps its own identical schema set.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.Xml.Schema

'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 XmlRootAttribute(Namespace:="bb_dorvetec_smartquery", IsNullable:=False), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_smartquery"), _
 DesignerCategoryAttribute("code") > _
Public NotInheritable Class SmartQuerySpec
    Inherits CatalogBase

    ''' <summary>
    ''' Includes the page definition schema because AlterExistingPages belongs to the page
    ''' definition namespace.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("SmartQuerySpec.xsd", _
                                                                                "CommonTypes.xsd", _
                                                                                "PageDefinitionSpec.xsd", _
                                                                                "microsoft.wsdl.types.xsd")

    Public ResourceFile As ComponentIdentifier

    Public TVFImplementation As SmartQueryTableValuedFunction

    Public SmartQueryFormDefinition As SmartQueryFormDefinition

    Public Output As SmartQueryOutput

    Public OrderByFields As String

    ''' <summary>
    ''' Serialized in the page definition namespace rather than the smart query namespace.
    ''' </summary>
    <XmlElementAttribute(Namespace:="bb_dorvetec_pagedefinition")> _
    Public AlterExistingPages As AlterExistingPagesDescriptor

    <XmlAttributeAttribute()> _
    Public RecordType As String

    <XmlAttributeAttribute()> _
    Public PrimaryKeyField As String

    ''' <summary>
    ''' A namespace-qualified attribute in the common types namespace.
    ''' </summary>
    <XmlAttributeAttribute(Form:=XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    <DefaultValueAttribute(""), _
     XmlAttributeAttribute()> _
    Public NameUIOverride As String

    <XmlAttributeAttribute(), _
     DefaultValueAttribute(False)> _
    Public ContainsEncryptedFields As Boolean

    <DefaultValueAttribute(""), _
     XmlAttributeAttribute()> _
    Public MartKey As String

    ''' <summary>
    ''' Sets the fields that have DefaultValue attributes to those same values, so omitted
    ''' attributes read back unchanged.
    ''' </summary>
    Public Sub New()
        Me.NameUIOverride = ""
        Me.ContainsEncryptedFields = False
        Me.MartKey = ""
    End Sub

    ''' <summary>
    ''' Creates the SmartQuerySpec instance from the provided XML.
    ''' </summary>
    ''' <param name="xml">The XML representation of the SmartQuerySpec.</param>
    ''' <returns>An instance of the SmartQuerySpec class.</returns>
    ''' <remarks></remarks>
Public Overloads Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SmartQuerySpec
        ' Without validation, the XML is only deserialized and Validate is skipped.
        If Not bValidate Then
            Return Common.CreateFromXML(Of SmartQuerySpec)(xml)
        Else
            Dim spec As SmartQuerySpec = Common.CreateFromXML(Of SmartQuerySpec)(xml, _schemaSet)
            Validate(spec)
            Return spec
        End If
    End Function

    ''' <summary>
    ''' Validates the SmartQuery spec.
    ''' </summary>
    ''' <param name="oSmartQuerySpec">The SmartQuery spec.</param>
    ''' <remarks></remarks>
    Public Shared Sub Validate(ByVal oSmartQuerySpec As SmartQuerySpec)
        ' Both the form definition and its metadata may be absent. Validation is then skipped
        ' instead of failing.
        If Not oSmartQuerySpec.SmartQueryFormDefinition Is Nothing AndAlso Not oSmartQuerySpec.SmartQueryFormDefinition.FormMetaData Is Nothing Then
            ' Validate the form metadata.
            FormMetaData.Validate(oSmartQuerySpec.SmartQueryFormDefinition.FormMetaData)
        End If
    End Sub

    ''' <summary>
    ''' Returns true if a custom UI name has been provided.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' Len treats Nothing as 0, so both Nothing and "" mean no override.
            Return Len(Me.NameUIOverride) > 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the value of NameUIOverride if provided; otherwise this returns the Name.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            ' Applies the same test as HasNameUIOverride. Otherwise it falls back to the base
            ' class Name.
            If Len(Me.NameUIOverride) > 0 Then
                Return Me.NameUIOverride
            Else
                Return MyBase.Name
            End If
        End Get
    End Property

End Class

'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 XmlRootAttribute(Namespace:="bb_dorvetec_smartquery", IsNullable:=False), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_smartquery"), _
 DesignerCategoryAttribute("code") > _
Public NotInheritable Class SmartQueryFormDefinition

    ''' <summary>
    ''' A separate schema set built from the same four files as SmartQuerySpec's, and used when a
    ''' form definition is read by itself.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("SmartQuerySpec.xsd", _
                                                                                "CommonTypes.xsd", _
                                                                                "PageDefinitionSpec.xsd", _
                                                                                "microsoft.wsdl.types.xsd")

    <XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    ''' <summary>
    ''' Creates the SmartQueryFormDefinition instance from the provided XML.
    ''' </summary>
    ''' <param name="xml">The XML representation of the SmartQueryFormDefinition.</param>
    ''' <returns>An instance of the SmartQueryFormDefinition class.</returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As SmartQueryFormDefinition
        ' The non-validating path only deserializes.
        If Not bValidate Then
            Return Common.CreateFromXML(Of SmartQueryFormDefinition)(xml)
        Else
            Dim spec As SmartQueryFormDefinition = Common.CreateFromXML(Of SmartQueryFormDefinition)(xml, _schemaSet)
            Validate(spec)
            Return spec
        End If
    End Function

    ''' <summary>
    ''' Validates the SmartQueryFormDefinition..
    ''' </summary>
    ''' <param name="smartQueryFormDefinition">The SmartQueryFormDefinition spec.</param>
    ''' <remarks></remarks>
    Public Shared Sub Validate(ByVal smartQueryFormDefinition As SmartQueryFormDefinition)
        ' Tolerates both a Nothing definition and missing metadata, and checks the metadata only
        ' when both are present.
        If Not smartQueryFormDefinition Is Nothing AndAlso Not smartQueryFormDefinition.FormMetaData Is Nothing Then
            FormMetaData.Validate(smartQueryFormDefinition.FormMetaData)
        End If
    End Sub

End Class
