' Holds a map entity catalog definition that XmlSerializer reads from and writes to XML, with its
' root and attributes in the "bb_dorvetec_mapentity" namespace except SecurityUIFolder, which uses
' the common types namespace. CreateFromXml hands the text and a schema set to
' Common.CreateFromXML, then optionally runs Validate. Validate checks the item only when it has a
' stored procedure implementation. UIName and HasNameUIOverride both read NameUIOverride, so an
' empty override falls back to Name.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

<System.Serializable()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_mapentity", IsNullable:=False)> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mapentity")> _
Partial Public NotInheritable Class MapEntitySpec
    Inherits CatalogBase

    <System.Xml.Serialization.XmlElementAttribute("SPMapEntity")> _
    Public Item As SPMapEntity
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FromRecordType As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public MappedRecordType As String
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddressRecordType As String
    ''' <summary>
    ''' DefaultValue tells XmlSerializer to omit the attribute when the value equals the default.
    ''' The initializer gives the same value when the attribute is absent on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <DefaultValue(False)> _
    Public ReturnsMultiple As Boolean = False
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <DefaultValue(False)> _
    Public IDIsSelectionID As Boolean = False
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SearchListID As System.Guid
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AddDataFormInstanceID As System.Guid
    ''' <summary>
    ''' XmlSerializer's "Specified" convention: AddDataFormInstanceID is written only when this is
    ''' True, and it is set to True on read when the attribute is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public AddDataFormInstanceIDSpecified As Boolean
    ''' <summary>
    ''' An empty string is left out of the output, and a missing attribute reads back as "" rather
    ''' than Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <DefaultValue("")> _
    Public ImageKey As String = ""
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    <DefaultValue("")> _
    Public NameUIOverride As String = ""
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NavigationPageID As System.Guid

#Region "Schema sets"

    ''' <summary>
    ''' Built once by the shared constructor, before the type is first used, and reused by every
    ''' CreateFromXml call.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet(New String() {"MapEntitySpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})
    End Sub

#End Region

#Region "Factory methods"

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As MapEntitySpec

        Dim spec As MapEntitySpec = Common.CreateFromXML(Of MapEntitySpec)(xml, _schemaSet)
        ' With validateSpec False the parsed spec is returned without the implementation check.
        If validateSpec Then spec.Validate()
        Return spec

    End Function

#End Region

#Region "Validation"

#End Region

    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            Return Common.GetCatalogImplementationType(Me.Item)
        End Get
    End Property

    Public Sub Validate()

        ' Only SP implementations are checked. Any other implementation type passes Validate with
        ' no checks.
        If Me.ImplementationType = CatalogImplementationType.SP Then
            Dim mapEntityImplementation As SPCatalogImplementation = Me.Item.LoadImplementation
            SPCatalogImplementation.Validate(mapEntityImplementation, Me.CatalogType)
        End If

    End Sub

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' Len returns 0 for Nothing as well as for "", so a null override counts as absent.
            Return Len(Me.NameUIOverride) > 0
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property UIName() As String
        Get
            ' For example, NameUIOverride "" with Name "X" yields "X", and NameUIOverride "Y"
            ' yields "Y".
            If Len(Me.NameUIOverride) > 0 Then
                Return Me.NameUIOverride
            Else
                Return Me.Name
            End If
        End Get
    End Property

End Class
