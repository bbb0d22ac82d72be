' XML-serializable specification linking a data form add-in component to a data form instance. It
' loads with or without schema validation against a shared schema set.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_dataformaddin"), _
 XmlRoot(Namespace:="bb_dorvetec_dataformaddin", IsNullable:=False), _
 System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038"), _
 DesignerCategory("code"), _
 DebuggerStepThrough()> _
Public NotInheritable Class DataFormAddInSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet( _
        "DataFormAddInSpec.xsd", _
        "CommonTypes.xsd", _
        "microsoft.wsdl.types.xsd")

    Public DataFormAddIn As ComponentIdentifier

    ''' <summary>
    ''' Written as a GUID attribute. When the attribute is absent, the value stays Guid.Empty.
    ''' </summary>
    <XmlAttribute()>
   Public DataFormInstanceID As System.Guid

    ''' <summary>
    ''' Skips both the schema check and Validate when validateSpec is False. Otherwise it
    ''' deserializes against the schema set, then runs Validate.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As DataFormAddInSpec
        If Not validateSpec Then
            Return Common.CreateFromXML(Of DataFormAddInSpec)(xml)
        End If

        Dim spec As DataFormAddInSpec = Common.CreateFromXML(Of DataFormAddInSpec)(xml, _schemaSet)

        Validate(spec)

        Return spec

    End Function

    Public Shared Sub Validate(ByVal spec As DataFormAddInSpec)

    End Sub

End Class
