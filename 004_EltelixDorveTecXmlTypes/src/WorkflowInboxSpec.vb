Imports System.Xml.Schema
Imports System.Xml.Serialization

Partial Public Class WorkflowInboxSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once when the class is first used, from these three schema names, and shared by every
    ''' load that goes through the two-argument CreateFromXml.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = CreateSchemaSet( _
                    "microsoft.wsdl.types.xsd", _
                    "CommonTypes.xsd", _
                    "WorkflowInboxSpec.xsd" _
    )

    ''' <summary>
    ''' Loads without schema or rule checks.
    ''' </summary>
    Public Shared Function CreateFromXml(ByVal xml As String) As WorkflowInboxSpec
        Return CreateFromXml(xml, False)
    End Function

    ''' <summary>
    ''' The single validateSpec flag drives both steps: it goes to Common.CreateFromXML along with
    ''' the shared schema set, and afterwards decides whether Validate is called on the result.
    ''' </summary>
    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As WorkflowInboxSpec
        Dim spec As WorkflowInboxSpec = Common.CreateFromXML(Of WorkflowInboxSpec)(xml, _schemaSet, validateSpec)

        ' Validate runs only when validateSpec is True.
        If (validateSpec) Then spec.Validate()

        Return spec
    End Function

    Public Sub Validate()
    End Sub

End Class
