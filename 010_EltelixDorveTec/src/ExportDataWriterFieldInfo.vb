''' <summary>
''' Stores information about fields for export data writers.
''' </summary>
''' <remarks>
''' <para>This is a basic style value class.  Utility methods are provided, such as the
''' CreateArrayFromReader method, which may be used to create an array of
''' <see cref="ExportDataWriterFieldInfo"/> objects based upon
''' the fields present in an <see cref="System.Data.IDataRecord"/> implementation.</para>
''' </remarks>
<Serializable()> _
Public NotInheritable Class ExportDataWriterFieldInfo
    Private _headerText As String
    Private _udtType As ExportDataWriterFieldType
    ''' <summary>
    ''' A value of -1 means no currency id field is linked. CreateArrayFromReader and the
    ''' constructors never change it.
    ''' </summary>
    Private _currencyIdFieldIndex As Integer = -1

    ''' <summary>
    ''' Gets or sets the header text to use for this field in an export.
    ''' </summary>
    ''' <value>The header text to use for this field in an export.</value>
    Public Property HeaderText() As String
        Get
            Return _headerText
        End Get
        Set(ByVal value As String)
            _headerText = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the <see cref="ExportDataWriterFieldType">User Defined Type</see>
    ''' of the field.
    ''' </summary>
    ''' <value>The <see cref="ExportDataWriterFieldType">User Defined Type</see>
    ''' of the field.</value>
    Public Property UdtType() As ExportDataWriterFieldType
        Get
            Return _udtType
        End Get
        Set(ByVal value As ExportDataWriterFieldType)
            _udtType = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the zero-based index of the currency id field that is the
    ''' datasource for the currency property of this field's money value (if any).
    ''' </summary>
    ''' <value>The zero-based index of the currency id field that is the
    ''' datasource for the currency property of this field's money value.</value>
    Public Property CurrencyIdFieldIndex() As Integer
        Get
            Return _currencyIdFieldIndex
        End Get
        Set(ByVal value As Integer)
            _currencyIdFieldIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Creates an array of <see cref="ExportDataWriterFieldInfo"/> objects from 
    ''' all columns read from an <see cref="IDataRecord"/> instance.
    ''' </summary>
    ''' <param name="rdr">The <see cref="IDataRecord"/> (such as a 
    ''' <see cref="SqlClient.SqlDataReader"/>) from which the column information
    ''' should be read.</param>
    ''' <returns>An array of <see cref="ExportDataWriterFieldInfo"/> instances, 
    ''' one for each column in <paramref name="rdr"/>, with property values
    ''' initialized with the column name (as <see cref="ExportDataWriterFieldInfo.HeaderText"/>)
    ''' and column type (as <see cref="ExportDataWriterFieldInfo.UdtType"/>).
    ''' </returns>
    ''' <remarks>
    ''' <para>This is a useful method for defining export fields which are
    ''' based upon a native data reader (instead of being manually built up).</para>
    ''' </remarks>
    Public Shared Function CreateArrayFromReader(ByVal rdr As IDataRecord) As ExportDataWriterFieldInfo()
        If rdr Is Nothing Then
            Throw New ArgumentNullException("rdr")
        End If

        ' A reader with no fields gives an upper bound of -1, which yields an empty array.
        Dim toReturn(rdr.FieldCount - 1) As ExportDataWriterFieldInfo

        For i As Integer = 0 To rdr.FieldCount - 1
            ' The column name becomes the header text. UdtType keeps its enum default unless the
            ' column is recognised as money below.
            toReturn(i) = New ExportDataWriterFieldInfo(rdr.GetName(i))

            ' The type name is compared ignoring case, and only the exact name "money" is treated
            ' as Money.
            If String.Equals(rdr.GetDataTypeName(i), "money", StringComparison.OrdinalIgnoreCase) Then
                toReturn(i).UdtType = ExportDataWriterFieldType.Money
            End If
        Next

        Return toReturn
    End Function

    ''' <summary>
    ''' HeaderText stays Nothing until it is set.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal headerText As String)
        _headerText = headerText
    End Sub

    Public Sub New(ByVal headerText As String, ByVal udtType As ExportDataWriterFieldType)
        _headerText = headerText
        _udtType = udtType
    End Sub
End Class
