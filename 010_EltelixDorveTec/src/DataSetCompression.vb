Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Class that provides the serialization/deserialization of a dataset as well as
''' compression mechanism.
''' </summary>
Public Class DataSetCompression

    ''' <summary>
    ''' All members are shared. The Friend constructor stops instances being created outside this
    ''' assembly.
    ''' </summary>
    Friend Sub New()
    End Sub

    ''' <summary>
    ''' This takes a reference to a dataset and serializes it compresses it
    ''' returning a byte array.
    ''' </summary>
    ''' <param name="recDS">The dataset to serialize.</param>
    ''' <returns>A byte array of the compressed dataset.</returns>
    Public Shared Function CompressDataSet(ByVal recDS As DataSet) As Byte()
        Dim memStream As New MemoryStream
        Dim ser As Byte()
        Dim zippedData As Byte()
        Try
            ' A Nothing dataset writes nothing, so an empty buffer is compressed.
            ' DecompressDataSet turns that back into Nothing.
            If recDS IsNot Nothing Then
                ' The schema is written so that ReadXml with ReadSchema can rebuild the tables and
                ' column types.
                recDS.WriteXml(memStream, XmlWriteMode.WriteSchema)
            End If
            ser = memStream.ToArray
            ' The serialized bytes are copied into ser first, so the stream can be emptied and
            ' reused for the compressed output.
            memStream.SetLength(0)
            Using zipStream As New DeflateStream(memStream, CompressionMode.Compress)
                zipStream.Write(ser, 0, ser.Length)
            End Using

            ' The Using block must end before this line so the final deflate block is flushed.
            ' Disposing the DeflateStream also closes memStream, but ToArray still works on a
            ' closed MemoryStream.
            zippedData = memStream.ToArray
        Finally
            If memStream IsNot Nothing Then
                memStream.Dispose()
            End If
        End Try

        Return (zippedData)
    End Function

    ''' <summary>
    ''' This takes a reference to a serialized blob and unserializes it to return a
    ''' dataset of it.
    ''' </summary>
    ''' <returns>A dataset value.</returns>
    ''' <param name="compressedDS">A byte array to be decompressed and deserialized.</param>
    Public Shared Function DecompressDataSet(ByVal compressedDS As Byte()) As DataSet
        Dim retval As DataSet = Nothing
        Dim theBytes As Byte()
        Dim memStream As New MemoryStream(compressedDS)

        Try
            memStream.Position = 0

            ' leaveOpen is True so that memStream stays open until the Finally block disposes it.
            Using zipStream As New DeflateStream(memStream, CompressionMode.Decompress, True)
                theBytes = ReadFullStream(zipStream)
                ' The Using block flushes and disposes the stream.
            End Using

            ' An empty payload returns Nothing rather than an empty DataSet.
            If theBytes.Length > 0 Then
                Using binaryStream As New MemoryStream(theBytes)
                    binaryStream.Position = 0
                    retval = New DataSet
                    retval.ReadXml(binaryStream, XmlReadMode.ReadSchema)
                End Using
            End If
        Finally
            If memStream IsNot Nothing Then
                memStream.Dispose()
            End If
        End Try

        Return (retval)
    End Function

    ''' <summary>
    ''' Private utility function that reads the deflatestream and returns all the data.
    ''' </summary>
    ''' <param name="zipStream">The zip stream to read from.</param>
    ''' <returns>Byte array of all the data</returns>
    ''' <remarks>.Net does not provide an ability to determine the length of
    ''' a compressed stream so we use a loop to fetch the bytes and write them
    ''' to a new read stream and return those bytes.</remarks>
    Private Shared Function ReadFullStream(ByVal zipStream As Stream) As Byte()
        Dim theBufferSize As Integer = 32768 ' We want a multiple of 4K page
        ' VB array bounds are inclusive, so the buffer holds theBufferSize + 1 bytes. Read always
        ' uses theBuffer.Length.
        Dim theBuffer(theBufferSize) As Byte
        Dim theAmountRead As Integer
        Dim fullData As Byte()

        Using fullStream As New MemoryStream
            ' Read the bytes from the stream
            theAmountRead = zipStream.Read(theBuffer, 0, theBuffer.Length)
            ' Read returns 0 only at the end of the stream, so a short read does not stop the
            ' loop.
            Do While theAmountRead > 0
                fullStream.Write(theBuffer, 0, theAmountRead) ' Add the bytes to our temp stream
                theAmountRead = zipStream.Read(theBuffer, 0, theBuffer.Length) ' Read some more
            Loop
            ' Get the temp stream as the bytes
            fullData = fullStream.ToArray
        End Using

        Return (fullData)

    End Function

End Class
