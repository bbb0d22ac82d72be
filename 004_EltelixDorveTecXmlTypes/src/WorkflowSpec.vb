' Reads a WorkflowSpec from XML against its schema set and, when asked, requires a non-empty
' RelativeUrl. The one-argument overload skips validation.
Imports System.Xml.Serialization
Imports System.Xml.Schema

Partial Public Class WorkflowSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As XmlSchemaSet = CreateSchemaSet( _
                    "microsoft.wsdl.types.xsd", _
                    "CommonTypes.xsd", _
                    "WorkflowSpec.xsd" _
    )

    Public Shared Function CreateFromXml(ByVal xml As String) As WorkflowSpec
        Return CreateFromXml(xml, False)
    End Function

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As WorkflowSpec
        ' The flag is passed through to Common.CreateFromXML and also decides whether Validate
        ' runs.
        Dim spec As WorkflowSpec = Common.CreateFromXML(Of WorkflowSpec)(xml, _schemaSet, validateSpec)

        If (validateSpec) Then spec.Validate()

        Return spec
    End Function

    Public Sub Validate()
        ' A missing element and an empty one fail with separate messages. Whitespace such as " "
        ' has length 1 and passes.
        If (Me.RelativeUrl Is Nothing) Then Throw New Exception("WorkflowSpec validation error: RelativeUrl element is required.")
        If (Me.RelativeUrl.Length = 0) Then Throw New Exception("WorkflowSpec validation error: RelativeUrl element is required to have a value.")
    End Sub
End Class
