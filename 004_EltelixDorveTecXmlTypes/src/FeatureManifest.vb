Option Strict Off

Imports System
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Defines the FeatureManifestSpec, the entity type 
''' description for the Feature Manifest
''' </summary>
<SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_featuremanifest"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_featuremanifest", IsNullable:=False), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class FeatureManifest

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public Features() As Feature

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Version As String

    Shared Sub New()
        ' Only the manifest schema is loaded, with no common types schemas.
        _schemaSet = Common.CreateSchemaSet("FeatureManifest.xsd")
    End Sub

    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Always checked against the schema, with no flag to skip it. No business-rule check runs
    ''' after deserializing.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String) As FeatureManifest
        Dim spec As FeatureManifest
        spec = Common.CreateFromXML(Of FeatureManifest)(xml, _schemaSet)
        Return spec
    End Function

End Class
