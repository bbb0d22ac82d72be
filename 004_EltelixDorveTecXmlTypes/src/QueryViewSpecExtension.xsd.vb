' `QueryViewSpecExtension` lists fields to add to and remove from the query view named by
' `ExtendsViewName`, and it is serialized as a root element in the query-view namespace.
' `CreateFromXML` always checks the XML against the same three schemas as `QueryViewSpec`. No
' business-rule validation follows.
Imports System.Xml.Serialization

<System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_queryview", IsNullable:=False), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_queryview"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public NotInheritable Class QueryViewSpecExtension
    Inherits CatalogBase

    ''' <summary>
    ''' Built once per type from the query-view, common-types and WSDL-types schema files. It is
    ''' reused by every `CreateFromXML` call.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As Xml.Schema.XmlSchemaSet = XmlTypes.Common.CreateSchemaSet(New String() {"QueryViewSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd"})

    <XmlArrayItem("AddField", IsNullable:=False)> _
    Public AddFields() As QueryViewSpecExtensionAddField

    <XmlArrayItem("RemoveField", IsNullable:=False)> _
    Public RemoveFields() As QueryViewSpecExtensionRemoveField

    <XmlAttribute()> _
    Public ExtendsViewName As String

    <XmlAttribute(), _
     System.ComponentModel.DefaultValueAttribute(False)> _
    Public IsAttributeExtension As Boolean

    ''' <summary>
    ''' Schema validation is not optional here, unlike `QueryViewSpec.CreateFromXML`.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal extensionXml As String) As QueryViewSpecExtension
        Dim oQueryViewSpecExtension As QueryViewSpecExtension = Common.CreateFromXML(Of QueryViewSpecExtension)(extensionXml, _schemaSet)
        Return oQueryViewSpecExtension
    End Function

    ''' <summary>
    ''' Sets `IsAttributeExtension` to False, matching its `DefaultValue`, so an omitted attribute
    ''' reads as False.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.IsAttributeExtension = False
    End Sub

End Class
