' Reads a web page model, which is a set of arrays of web roles, folders, pages, themes and
' similar items, from XML. It also writes one back to an XML string. CreateFromXML deserializes
' against the shared schema set and can run Validate. ObjectToXML serializes with XmlSerializer
' through a UTF-8 memory stream and reads the text back.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.IO
Imports System.Text
Imports System.ComponentModel

Partial Public NotInheritable Class WebPageModelSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As XmlSchemaSet = CreateSchemaSet( _
                    "microsoft.wsdl.types.xsd", _
                    "CommonTypes.xsd", _
                    "WebPageModelSpec.xsd" _
    )

    ''' <summary>
    ''' bValidate goes to Common.CreateFromXML and also gates the Validate call.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As WebPageModelSpec
        Dim retval As WebPageModelSpec = Common.CreateFromXML(Of WebPageModelSpec)(xml, _schemaSet, bValidate)
        If bValidate Then
            retval.Validate()
        End If
        Return retval
    End Function

    Public Sub Validate()
    End Sub

    ''' <summary>
    ''' A spec of Nothing gives an empty string rather than an exception.
    ''' </summary>
    Public Shared Function ObjectToXML(ByVal spec As WebPageModelSpec) As String
        Dim retval As String
        Dim myXmlSerializer As XmlSerializer

        If spec Is Nothing Then Return ""

        myXmlSerializer = New XmlSerializer(spec.GetType())

        myXmlSerializer = New XmlSerializer(spec.GetType())
        Using stream As MemoryStream = New MemoryStream()
            ' Encoding.UTF8 writes a byte-order mark; the StreamReader below detects and drops it,
            ' so the returned text starts at the XML itself.
            Using writer As StreamWriter = New StreamWriter(stream, System.Text.Encoding.UTF8)
                myXmlSerializer.Serialize(writer, spec)
                ' The serializer leaves the position at the end; rewinding lets ReadToEnd return
                ' the whole document.
                stream.Position = 0
                Using reader As StreamReader = New StreamReader(stream)
                    retval = reader.ReadToEnd()
                    stream.Close()
                    reader.Close()
                End Using
            End Using
        End Using
        Return retval
    End Function

End Class
