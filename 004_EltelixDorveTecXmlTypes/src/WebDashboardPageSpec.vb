' Holds a web dashboard page definition read from XML. The page name, title, folder, layout and
' context record are XML attributes, and the shared settings are carried as base64 element
' content. Both CreateFromXml overloads deserialize against the schema set. The validation flag
' controls the schema check and the Validate call.
Imports System.Xml.Serialization
Imports System.Xml.Schema


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_webdashboardpage"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_webdashboardpage", IsNullable:=False)> _
Public Class WebDashboardPageSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once per type and shared by every deserialization of this class.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = CreateSchemaSet( _
                    "WebDashboardPageSpec.xsd", _
                    "CommonTypes.xsd", _
                    "microsoft.wsdl.types.xsd" _
    )

    ''' <summary>
    ''' Serialized as base64 text inside the element; the serializer converts to and from the byte
    ''' array.
    ''' </summary>
    <XmlElement(DataType:="base64Binary")> _
     Public SharedSettings() As Byte

    <XmlAttribute()> _
     Public ContextRecordType As String

    <XmlAttribute()> _
    Public ContextRecordSearchListID As Guid

    <XmlAttribute()> _
     Public PageName As String

    <XmlAttribute()> _
     Public PageTitle As String

    <XmlAttribute()> _
    Public LayoutID As Guid

    <XmlAttribute()> _
    Public FolderPath As String


    ''' <summary>
    ''' This overload never validates.
    ''' </summary>
    Public Shared Function CreateFromXml(ByVal xml As String) As WebDashboardPageSpec
        Return CreateFromXml(xml, False)
    End Function

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As WebDashboardPageSpec
        ' The same flag is passed on to Common.CreateFromXML and also decides whether Validate
        ' runs below.
        Dim spec As WebDashboardPageSpec = Common.CreateFromXML(Of WebDashboardPageSpec)(xml, _schemaSet, validateSpec)

        If (validateSpec) Then spec.Validate()

        Return spec
    End Function


    Public Sub Validate()
    End Sub


End Class
