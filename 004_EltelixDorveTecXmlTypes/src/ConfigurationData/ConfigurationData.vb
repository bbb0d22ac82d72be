' XML-serializable classes for exported configuration data, where a CONFIGURATIONDATAINSTANCES
' root holds CONFIGURATIONDATA records made of nested TABLEROW trees. Each container writes itself
' to a string without the XML declaration and reads itself back from a string through
' XmlSerializer.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Namespace ConfigurationData

    <Serializable(), XmlRoot("CONFIGURATIONDATAINSTANCES")> _
    Public NotInheritable Class ConfigurationDataInstances

        <XmlElement(ElementName:="CONFIGURATIONDATA", Type:=GetType(ConfigurationData))> _
                Public Instances As ConfigurationData()

        ''' <summary>
        ''' Serializes with a StringWriter and then trims the prolog, so several results can be
        ''' embedded in larger XML.
        ''' </summary>
        Public Function ToXmlString() As String
            Dim serializer As New XmlSerializer(Me.GetType)
            Using writer As New StringWriter()
                serializer.Serialize(writer, Me)
                Return CleanupXml(writer.ToString())
            End Using
        End Function

        Private Function CleanupXml(ByVal xmlData As String) As String
            ' Drops everything before the root tag: the XML declaration "<?xml ...?>" precedes
            ' "<CONFIGURATIONDATAINSTANCES", which matches the type name only because the
            ' comparison ignores case.
            Return xmlData.Substring(xmlData.IndexOf("<" + Me.GetType().Name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' A null or empty string throws before any parsing. Any other input is handed straight to
        ''' XmlSerializer without schema checks.
        ''' </summary>
        Public Shared Function CreateFromXML(ByVal xml As String) As ConfigurationDataInstances
            If String.IsNullOrEmpty(xml) = False Then
                Using textReader As New StringReader(xml)
                    Dim serializer As New XmlSerializer(GetType(ConfigurationDataInstances))
                    Return DirectCast(serializer.Deserialize(textReader), ConfigurationDataInstances)
                End Using
            Else
                Throw New Exception("There are no configuration data instances.")
            End If
        End Function

    End Class

    <Serializable(), XmlRoot("CONFIGURATIONDATA")> _
    Public NotInheritable Class ConfigurationData

        <XmlAttribute(AttributeName:="CATALOGID")> _
            Public CatalogID As String

        <XmlAttribute(AttributeName:="ID")> _
            Public ID As String

        <XmlElement(ElementName:="TABLEROW", Type:=GetType(TableRow))> _
            Public TablesRows As TableRow()


        Public Function ToXmlString() As String
            Dim serializer As New XmlSerializer(Me.GetType)
            Using writer As New StringWriter()
                serializer.Serialize(writer, Me)
                Return CleanupXml(writer.ToString())
            End Using
        End Function

        ''' <summary>
        ''' Same trim as the container's: the CONFIGURATIONDATA root matches the type name
        ''' ConfigurationData when case is ignored.
        ''' </summary>
        Private Function CleanupXml(ByVal xmlData As String) As String
            Return xmlData.Substring(xmlData.IndexOf("<" + Me.GetType().Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Shared Function CreateFromXML(ByVal xml As String) As ConfigurationData

            If String.IsNullOrEmpty(xml) = False Then
                Using textReader As New StringReader(xml)
                    Dim serializer As New XmlSerializer(GetType(ConfigurationData))
                    Return DirectCast(serializer.Deserialize(textReader), ConfigurationData)
                End Using
            Else
                Throw New Exception("There is no configuration data.")
            End If
        End Function

    End Class

    ''' <summary>
    ''' A row may hold child TABLEROW elements, so one record can describe a parent row and its
    ''' dependent rows to any depth.
    ''' </summary>
    <Serializable()> _
    <XmlRoot("TABLEROW")> _
    Public Class TableRow

        <XmlAttribute(AttributeName:="TABLENAME")> _
                Public TableName As String

        <XmlElement(ElementName:="TABLEROW", Type:=GetType(TableRow))> _
        Public TableRows As TableRow()

        ''' <summary>
        ''' Every child element that is not TABLEROW lands here as a raw XmlElement, which keeps the
        ''' column values without a fixed schema.
        ''' </summary>
        <XmlAnyElement()> _
            Public Fields As XmlElement()

    End Class

End Namespace
