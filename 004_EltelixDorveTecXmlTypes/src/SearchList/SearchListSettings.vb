' Holds a search list's output and filter field lists and converts them to and from XML in the
' searchlist namespace. Each list is written as a wrapper element with one short f element per
' string. CreateFromXml reads through the shared Common helper without a schema set, and ToXml
' writes with a new XmlSerializer on each call.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Collections.Generic

Namespace SearchList
    <Serializable()> _
    <XmlType([Namespace]:="bb_dorvetec_searchlist")> _
    <XmlRoot(ElementName:="SearchListSettings", [Namespace]:="bb_dorvetec_searchlist")> _
    Public Class SearchListSettings

        Private _outputFields As List(Of String)

        <XmlArrayItem("f")> _
        Public Property OutputFields() As List(Of String)
            Set(ByVal value As List(Of String))
                _outputFields = value
            End Set
            Get
                Return _outputFields
            End Get
        End Property

        Private _filterFields As List(Of String)
        <XmlArrayItem("f")> _
        Public Property FilterFields() As List(Of String)
            Set(ByVal value As List(Of String))
                _filterFields = value
            End Set
            Get
                Return _filterFields
            End Get
        End Property

        Public Shared Function CreateFromXml(ByVal xml As String) As SearchListSettings
            Return XmlTypes.Common.CreateFromXML(Of SearchListSettings)(xml)
        End Function

        Public Function ToXml() As String
            Dim returnValue As String

            ' A StringWriter reports UTF-16 as its encoding, so the XML declaration written here
            ' names utf-16 rather than utf-8.
            Using stringWriter As New StringWriter()
                Dim settingsSerializer As New XmlSerializer(GetType(SearchListSettings))
                settingsSerializer.Serialize(stringWriter, Me)

                returnValue = stringWriter.ToString()
            End Using

            Return returnValue
        End Function

    End Class
End Namespace
