Imports System.Data
Imports System.Xml
''' <summary>
''' Writes an IDataReader into XML
''' </summary>
Public NotInheritable Class XmlDataWriter
    ''' <summary>
    ''' The setter below refuses Nothing or empty, so WriteStartElement always gets a name.
    ''' </summary>
    Private _rowElementName As String = "row"
    Private _useAttributes As Boolean
    ''' <summary>
    ''' Gets or sets whether the data columns should be written as attributes of the
    ''' row element
    ''' </summary>
    ''' <value><c>true</c> to write the columns of the data as attributes, false to write as child nodes.</value>
    Public Property UseAttributesForFields() As Boolean
        Get
            Return _useAttributes
        End Get
        Set(ByVal value As Boolean)
            _useAttributes = value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the name of the row element used for each row in the data.
    ''' </summary>
    ''' <value>The element name.</value>
    ''' <exception cref="ArgumentNullException">The name is Nothing (null) or an
    ''' empty string.</exception>
    Public Property RowElementName() As String
        Get
            Return _rowElementName
        End Get
        Set(ByVal value As String)
            ' An empty string also raises ArgumentNullException, not ArgumentException.
            If (String.IsNullOrEmpty(value)) Then
                Throw New ArgumentNullException("value")
            End If
            _rowElementName = value
        End Set
    End Property
    ''' <summary>
    ''' Writes XML data to the writer using the settings of the one row level.
    ''' </summary>
    ''' <param name="xw">The XML writer object.</param>
    ''' <param name="rdr">The reader object holding the data to write.</param>
    ''' <exception cref="ArgumentNullException">The XmlWriter or IDataReader are
    ''' <c>null</c></exception>
    Public Sub WriteData(ByVal xw As XmlWriter, ByVal rdr As IDataReader)
        If xw Is Nothing Then
            Throw New ArgumentNullException("xw")
        End If
        If rdr Is Nothing Then
            Throw New ArgumentNullException("rdr")
        End If

        ' A reader with no columns gives -1 here. That yields an empty array and one empty row
        ' element per record.
        Dim fieldLastIndex As Integer = rdr.FieldCount - 1
        Dim fields() As String = New String(fieldLastIndex) {}

        ' Names are read once before the first Read, so every row uses the same element or
        ' attribute names.
        For index = 0 To fieldLastIndex
            fields(index) = rdr.GetName(index)
            If String.IsNullOrEmpty(fields(index)) Then
                ' A column without a name gets its index, so column 2 becomes UNNAMEDFIELD_2.
                fields(index) = "UNNAMEDFIELD_" & CStr(index)
            End If
        Next

        While rdr.Read()
            xw.WriteStartElement(_rowElementName)
            For index = 0 To fieldLastIndex
                ' Null columns are left out entirely, so a missing attribute or child element
                ' stands for DBNull.
                If rdr.IsDBNull(index) Then
                    Continue For
                End If
                Dim fieldValue = rdr.GetValue(index)
                If (fieldValue Is Nothing) Then
                    Continue For
                End If
                If _useAttributes Then
                    xw.WriteStartAttribute(fields(index))
                    ' WriteValue converts typed values by XML rules rather than by culture
                    ' formatting.
                    xw.WriteValue(fieldValue)
                    xw.WriteEndAttribute()
                Else
                    xw.WriteStartElement(fields(index))
                    xw.WriteValue(fieldValue)
                    xw.WriteEndElement()
                End If
            Next
            ' Closes the row element, even when every column was null.
            xw.WriteEndElement()
            ' _rowElementName Element (/row)
        End While
    End Sub
    ''' <summary>
    ''' Writes XML data to the writer using the settings of the one row level given
    ''' a parent element that wraps the XML.
    ''' </summary>
    ''' <param name="xw">The XML writer object.</param>
    ''' <param name="rdr">The reader object holding the data to write.</param>
    ''' <param name="parentElementName">Name of the element to wrap the output XML
    ''' data with.</param>
    ''' <exception cref="ArgumentNullException">The XmlWriter or IDataReader are
    ''' <c>null</c></exception>
    Public Sub WriteData(ByVal xw As XmlWriter, ByVal rdr As IDataReader, ByVal parentElementName As String)
        If (xw Is Nothing) Then
            Throw New ArgumentNullException("xw")
        End If
        If (rdr Is Nothing) Then
            Throw New ArgumentNullException("rdr")
        End If
        ' Without a parent name the rows get no wrapper, so several sibling row elements can
        ' reach the writer's top level.
        If Not String.IsNullOrEmpty(parentElementName) Then
            xw.WriteStartElement(parentElementName)
        End If
        WriteData(xw, rdr)
        ' This uses the same test as the start, so the wrapper is closed only when it was
        ' opened. An exception from WriteData leaves it open.
        If (Not String.IsNullOrEmpty(parentElementName)) Then
            ' parentElementName Element (</root>)
            xw.WriteEndElement()
        End If
    End Sub
End Class 'XmlDataWriter
