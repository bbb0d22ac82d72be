#Region "Imports"

Imports System.Data
Imports System.Xml
Imports System.IO
Imports System.Text

#End Region

''' <summary>
''' A fast, forward-only stream-based data reader for CSV Delimited text files.
''' </summary>
''' <remarks>
''' The CsvDataReader is a fast, forward-only stream-based data reader for CSV 
''' Delimited text files.  It was designed to process large, well-formed CSV 
''' files in the most efficient manner possible while supporting a standard 
''' data reader implementation.
''' </remarks>
''' <example>
''' The following example shows a simple code snippet that uses the 
''' CsvDataReader with default behaviors and streams a CSV file to
''' the console.
''' <code language="c#">
''' using (Stream s = File.OpenRead(@"C:\test.csv")) 
''' { 
''' using (IDataReader r = new CsvDataReader(s))
''' { 
''' while (r.Read()) 
''' { 
'''        for (int i=0;i&lt;=r.FieldCount-1;i++)
'''           Console.Write(r[i] + " "); 
'''        Console.WriteLine(); 
''' } 
''' } 
''' } 
''' </code>
''' <code language="vb">
''' Using s As Stream = File.OpenRead("C:\test.csv")
'''   Using r As IDataReader = New CsvDataReader(s)      
'''      While r.Read()
'''         For i As Integer = 0 To r.FieldCount - 1
'''            Console.Write("{0} ", r(i))
'''         Next
'''         Console.WriteLine()
'''      End While
'''   End Using
''' End Using
''' </code>
''' </example>
Public NotInheritable Class CsvDataReader
   Implements IDataReader

   ''' <summary>
   ''' Value used to limit the reading of char to avoid the library from swallow the stack for malicious CSV reading
   ''' </summary>
   Private Const ReadCharMax As Integer = 100000

   ''' <summary>
   ''' Value used to used to dictate the default buffer size if no value is supplied in the constructor
   ''' </summary>
   Private Const DefaultBufferSize As Integer = 4096

   ''' <summary>
   ''' Value used to dictate the default value for the treatment of the first line as the header
   ''' </summary>
   Private Const DefaultTreatFirstRowAsHeader As Boolean = True

   ''' <summary>
   ''' Value used to dictate the default value for the treatment of column mismatches
   ''' </summary>
   Private Const DefaultIgnoreColumnMismatch As Boolean = False

#Region "Member Variables"

   ''' <summary>
   ''' Stream to the data to be parsed
   ''' </summary>
   Private _reader As StreamReader

   ''' <summary>
   ''' Size of the buffer used to read the CSV file
   ''' </summary>
   Private _bufferSize As Integer

   ''' <summary>
   ''' Working buffer of character data we've read from the stream
   ''' </summary>
   Private _buffer As Char()

   ''' <summary>
   ''' Position within the current buffer
   ''' </summary>
   Private _pos As Integer

   ''' <summary>
   ''' Number of characters read into the current buffer
   ''' </summary>
   Private _used As Integer

   ''' <summary>
   ''' String builders for field data. We create as many of these as the
   ''' largest number of fields encountered thus far, and reuse them
   ''' from record to record to avoid reallocation overhead.
   ''' </summary>
   Private _values As List(Of Object)

   ''' <summary>
   ''' Number of fields in the current record
   ''' </summary>
   Private _numFields As Integer

   ''' <summary>
   ''' Value used to hold the current schema information for the stream
   ''' </summary>
   Private _schemaTable As DataTable

   ''' <summary>
   ''' Value used to hold the data table with the proto type information for how the current stream data should be initialized into
   ''' </summary>
   Private _protoTable As DataTable

   ''' <summary>
   ''' The list of extra fields added onto each row
   ''' </summary>
   Private _extraColumns As List(Of DataColumn)

   ''' <summary>
   ''' Value used to determin if the field delimiter is currently being determined.  This is done through the process of peaking and peren through the top line(s) of data.
   ''' </summary>
   Private _determiningFieldDelimiter As Boolean

   ''' <summary>
   ''' Value used to hold the total number of each field delimiter encountered, if not set.
   ''' </summary>
   Private _fieldDelimiterCounts As Dictionary(Of Char, Integer)

   ''' <summary>
   ''' Optional member variable to hold the specified field delimeter. If unset, we'll
   ''' use commas (or, optionally, semicolons, pipes or tabs when encountered) as the delimiter.
   ''' </summary>
   Private _fieldDelimiter As Char

   ''' <summary>
   ''' Value used to dictate if an exception should be thrown during a new record read if the column lengths mismatch.
   ''' </summary>
   Private _ignoreColumnMismatch As Boolean

   ''' <summary>
   ''' Value used to store the closed state for the stream.
   ''' </summary>
   Private _closed As Boolean

#End Region

#Region "Constructors"

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a default 
   ''' 4k buffer, assuming that the first row consists of column header 
   ''' information.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <remarks>This overload of the CsvDataReader constructor assumes
   ''' that the first row consists of column header information.</remarks>
   ''' <example>
   ''' The following example shows how to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see>.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"))
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"))
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream)
      Me.New(stm, DefaultBufferSize, DefaultTreatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified 
   ''' buffer size, assuming that the first row consists of column header 
   ''' information.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <remarks>This overload of the CsvDataReader constructor assumes
   ''' that the first row consists of column header information.</remarks>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> with a 1000 character buffer.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"), 1000)
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"), 1000)
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal bufferSize As Integer)
      Me.New(stm, bufferSize, DefaultTreatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a default 
   ''' 4k buffer, optionally assuming or not assuming that the first row consists of 
   ''' column header information.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <remarks>This overload of the CsvDataReader constructor allows
   ''' the developer to specified whether or not the first row of a CSV
   ''' file contains column header information.</remarks>
   ''' <example>
   ''' The following example shows how to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and indicates that the first
   ''' row of data is not a header row in the file.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"), false)
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"), false)
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(stm, DefaultBufferSize, treatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a default 
   ''' 4k buffer, optionally assuming or not assuming that the first row consists of 
   ''' column header information and dictating how a column length mismatch should be treated.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <param name="ignoreColumnMismatch">Indicate if the column length mismatch exception should be thrown if the columns varies between rows</param>
   ''' <remarks>This overload of the CsvDataReader constructor allows
   ''' the developer to specified whether or not the first row of a CSV
   ''' file contains column header information and how a column length mismatch should be treated.</remarks>
   ''' <example>
   ''' The following example shows how to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and indicates that the first
   ''' row of data is not a header row in the file and that the reader should not throw
   ''' an exception if a column mismatch is encountered.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"), false, true)
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"), false, true)
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal treatFirstRowAsHeader As Boolean, ByVal ignoreColumnMismatch As Boolean)
      Me.New(stm, DefaultBufferSize, treatFirstRowAsHeader, ignoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified 
   ''' buffer size and optionally assuming (or not assuming) that the first row 
   ''' consists of column header information.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <remarks>This overload of the CsvDataReader constructor allows
   ''' the developer to specified whether or not the first row of a CSV
   ''' file contains column header information.</remarks>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> with a 1000 
   ''' character buffer and indicates that the first row does not contain 
   ''' column header information.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"), 1000, false)
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"), 1000, false)
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(stm, bufferSize, treatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified 
   ''' buffer size and optionally assuming (or not assuming) that the first row 
   ''' consists of column header information and dictating how a column length 
   ''' mismatch should be treated.
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <param name="ignoreColumnMismatch">Indicate if the column length mismatch exception should be thrown if the columns varies between rows</param>
   ''' <remarks>This overload of the CsvDataReader constructor allows
   ''' the developer to specified whether or not the first row of a CSV
   ''' file contains column header information and how a column length mismatch should be treated.</remarks>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> with a 1000 
   ''' character buffer and indicates that the first row does not contain 
   ''' column header information and that the reader should not throw an exception
   ''' if a column mismatch is encountered.
   ''' <code language="c#">
   ''' new CsvDataReader(File.OpenRead(@"C:\test.csv"), 1000, false, true)
   ''' </code>
   ''' <code language="vb">
   ''' New CsvDataReader(File.OpenRead("C:\test.csv"), 1000, false, true)
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean, ByVal ignoreColumnMismatch As Boolean)

      'Initialize member variables
      _reader = New StreamReader(stm, True)
      ' The constructor reads the stream from the start several times. Detection reads up to
      ' five records and rewinds, the first record is then read for column names, and without a
      ' header the stream is rewound again. Each rewind sets Stream.Position, so the stream
      ' passed in must be seekable.
      _bufferSize = bufferSize
      ' In Visual Basic the array bound is the upper index, so the buffer holds bufferSize + 1
      ' characters. For example, 4096 gives 4097.
      _buffer = New Char(_bufferSize) {}
      _values = New List(Of Object)()
      _ignoreColumnMismatch = ignoreColumnMismatch

      'Attempt to determine the field delimiter
      DetermineFieldDelimiter()

      'Prepare the prototype table
      _protoTable = New DataTable()

      'Read the first record
      Me.Read()

      'Create a list of column names with data types initialized to string
      For i As Integer = 0 To Me.FieldCount - 1
         ' The number of columns is fixed by the first record. Later rows may have more or
         ' fewer fields, and FieldCount always reports the current row.
         Dim column As New DataColumn()
         If treatFirstRowAsHeader Then
            ' Header names are the raw field text with surrounding quotes removed, so a quoted
            ' header such as "Name" becomes Name.
            column.ColumnName = Me.getItemString(i)
         Else
            ' Generated names are zero-based: the first column gets the resource prefix
            ' followed by _0.
            column.ColumnName = String.Concat(My.Resources.Content.CsvDataReader_DefaultColumnName, "_", i.ToString)
         End If
         column.DataType = GetType(String)
         ' MaxLength only feeds the ColumnSize reported in the schema table. Values returned by
         ' this reader are never truncated to it, because no rows are ever added to the
         ' prototype table.
         column.MaxLength = 255 'Arbitrary large number

         ' Duplicate header names are rejected here with a specific message rather than left to
         ' the column collection.
         If Not (_protoTable.Columns.Contains(column.ColumnName)) Then
            _protoTable.Columns.Add(column)
         Else
            Throw New Exception(String.Format(My.Resources.Errors.CsvDataReader_DuplicateColumnHeader, column.ColumnName))
         End If
      Next

      'Initialize the schema table and reset the stream position
      _schemaTable = New DataTableReader(_protoTable).GetSchemaTable()
      ' Without a header, the first record is data, so the stream is rewound and the first Read
      ' call returns that row again. FieldCount keeps the first row's count until that Read.
      If Not (treatFirstRowAsHeader) Then Me.ResetStreamPosition(stm)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable())){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable())
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable)
      Me.New(stm, protoTypeTable, DefaultBufferSize, DefaultTreatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable(),1000)){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>      
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable(),1000)
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable, ByVal bufferSize As Integer)
      Me.New(stm, protoTypeTable, bufferSize, DefaultTreatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable(), true)){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable(), true)
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(stm, protoTypeTable, DefaultBufferSize, treatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable(), 1000, true)){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("c:\test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable(), 1000, true)
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(stm, protoTypeTable, bufferSize, treatFirstRowAsHeader, DefaultIgnoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <param name="ignoreColumnMismatch">Indicate if the column length mismatch exception should be thrown if the columns varies between rows</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable(), true, true)){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("c:\test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable(), true, true)
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable, ByVal treatFirstRowAsHeader As Boolean, ByVal ignoreColumnMismatch As Boolean)
      Me.New(stm, protoTypeTable, DefaultBufferSize, treatFirstRowAsHeader, ignoreColumnMismatch)
   End Sub

   ''' <summary>
   ''' CsvDataReader constructor for reading from streams with a specified buffer size and the 
   ''' prototype data table indicating how the file should be processed. 
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be parsed</param>
   ''' <param name="protoTypeTable">Pre-shemmed datatable that prescribes how the stream should be processed</param>
   ''' <param name="bufferSize">The size of the buffer</param>
   ''' <param name="treatFirstRowAsHeader">Indicate if the first row of data is considered a header or actual data</param>
   ''' <param name="ignoreColumnMismatch">Indicate if the column length mismatch exception should be thrown if the columns varies between rows</param>
   ''' <example>
   ''' The following example shows hot to create a CsvDataReader that 
   ''' reads from a <see cref="Stream">Stream</see> and has a pre-defined 
   ''' schema for what each column in the file should be.
   ''' <code language="c#">
   ''' Employee e = new Employee();
   ''' using (Stream s = File.OpenRead(@"c:\test.csv")){
   ''' using(IDataReader r = new CsvDataReader(s, e.ToDataTable(), 1000, true, true)){
   '''       while(r.Read()){
   '''          e = new Employee(r);
   '''          // Do stuff with the data
   '''       }
   '''    }   
   ''' }
   ''' </code>
   ''' <code language="vb">
   ''' Dim e As New Employee
   ''' Using s As Stream = File.OpenRead("c:\test.csv")
   '''   Using r As IDataReader = New CsvDataReader(s, e.ToDataTable(), 1000, true, true)
   '''      While r.Read()
   '''         e = New Employee(r)
   '''         ' Do stuff with the data
   '''      End While
   '''   End Using
   ''' End Using
   ''' </code>
   ''' </example>
   Public Sub New(ByVal stm As Stream, ByVal protoTypeTable As DataTable, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean, ByVal ignoreColumnMismatch As Boolean)

      'Initialize member variables
      _reader = New StreamReader(stm, True)
      _bufferSize = bufferSize
      _buffer = New Char(_bufferSize) {}
      _values = New List(Of Object)()
      _protoTable = protoTypeTable
      _ignoreColumnMismatch = ignoreColumnMismatch

      'Initialize the schema table
      ' The schema is built from the template before detection runs. Detection then reads up to
      ' five records and rewinds. When the first row is a header, one Read skips it. Header
      ' names are never compared with the template: file fields map to template columns by
      ' position only, so the template's column order must match the file's.
      _schemaTable = New DataTableReader(_protoTable).GetSchemaTable()

      'Attempt to determine the field delimiter
      DetermineFieldDelimiter()

      'Determine if the stream should be read
      If treatFirstRowAsHeader Then Me.Read()

   End Sub

   Public Sub New(ByVal location As Uri)
      ' The Uri overloads offer no mismatch option, so a field index past the current row
      ' always throws.
      Me.New(location, DefaultBufferSize, DefaultTreatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal bufferSize As Integer)
      Me.New(location, bufferSize, DefaultTreatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(location, DefaultBufferSize, treatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean)
      ' The stream opened from the Uri has no other owner. It is released only when this reader
      ' is closed or disposed, and it must be seekable for the rewinds the constructor
      ' performs.
      Me.New(DirectCast(New XmlUrlResolver().GetEntity(location, Nothing, GetType(Stream)), Stream), bufferSize, treatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal schemaTable As DataTable)
      Me.New(location, schemaTable, DefaultBufferSize, DefaultTreatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal protoTypeTable As DataTable, ByVal bufferSize As Integer)
      Me.New(location, protoTypeTable, bufferSize, DefaultTreatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal protoTypeTable As DataTable, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(location, protoTypeTable, DefaultBufferSize, treatFirstRowAsHeader)
   End Sub

   Public Sub New(ByVal location As Uri, ByVal protoTypeTable As DataTable, ByVal bufferSize As Integer, ByVal treatFirstRowAsHeader As Boolean)
      Me.New(DirectCast(New XmlUrlResolver().GetEntity(location, Nothing, GetType(Stream)), Stream), protoTypeTable, bufferSize, treatFirstRowAsHeader)
   End Sub

   ''' <summary>
   ''' Reset the stream position so it's able to be processed again starting at the beginning of the stream
   ''' </summary>
   ''' <param name="stm">The <see cref="Stream"/> to be reset</param>
   Private Sub ResetStreamPosition(ByVal stm As Stream)

      'Set it back to position zero
      _reader.DiscardBufferedData()
      ' Setting Position throws NotSupportedException on a stream that cannot seek. The old
      ' StreamReader is deliberately not closed, because closing a StreamReader closes its base
      ' stream. The new reader is created with byte order mark detection, so a BOM at position
      ' 0 is consumed again instead of becoming part of the first field.
      stm.Position = 0

      'Since the InputStream is now in position 0, we reset
      _reader = New StreamReader(stm, True)
      _buffer = New [Char](_bufferSize) {}
      _values = New List(Of Object)()
      _pos = 0
      _used = 0

   End Sub

#End Region

#Region "Close/Finalize implementations"

   ''' <summary>
   ''' Closes the <see cref="CsvDataReader" /> object. 
   ''' </summary>
   Public Sub Close() Implements IDataReader.Close

      ' Close can be called any number of times. Only the first call releases the reader.
      If Not _closed Then

         'Dispose of the reader
         If _reader IsNot Nothing Then
            ' Closing the StreamReader also closes the stream passed to the constructor. The
            ' caller's stream is owned by this reader from construction on.
            _reader.Close()
            _reader.Dispose()
            _reader = Nothing
         End If

         'Set the closed flag to true
         _closed = True

      End If

   End Sub

#End Region

#Region "IDataReader Properties"

   ''' <summary>
   ''' Gets the depth of nesting for the current row.
   ''' </summary>
   ''' <returns>Ther depth always returns long value zero since the CsvToDatareader is not a nested object</returns>
   Public ReadOnly Property Depth() As Integer Implements IDataReader.Depth
      Get
         Return 0
      End Get
   End Property

   ''' <summary>
   ''' Returns a <see cref="DataTable" /> that describes the column metadata of the <see cref="CsvDataReader" />. 
   ''' </summary>
   ''' <returns>The schema table of the data being parsed</returns>
   Public Function GetSchemaTable() As DataTable Implements IDataReader.GetSchemaTable
      Return _schemaTable
   End Function

   ''' <summary>
   ''' Gets a value indicating whether the data reader is closed.
   ''' </summary>
   ''' <returns>Boolean indicating whether or not the stream is closed</returns>
   Public ReadOnly Property IsClosed() As Boolean Implements IDataReader.IsClosed
      Get
         ' This reports closed once Close has released the StreamReader.
         Return _reader Is Nothing
      End Get
   End Property

   ''' <summary>
   ''' This method always returns FALSE because without column header information, 
   ''' the Csv data reader can not determine the schema of unread result sets. 
   ''' </summary>
   ''' <returns>FALSE</returns>
   Public Function NextResult() As Boolean Implements IDataReader.NextResult
      ' A stream holds a single result set.
      Return False
   End Function

   ''' <summary>
   ''' Reads the next record from the stream.  The string builders of
   ''' previous records are reused for the fields of this record.
   ''' </summary>
   ''' <returns>False if end of stream, true otherwise</returns>
   Public Function Read() As Boolean Implements IDataReader.Read

      'Reset the column count to zero
      Me._numFields = 0

      'Reset the string builders to empty without releasing
      'the memory.
      For Each o As Object In Me._values
         If TypeOf o Is StringBuilder Then
            DirectCast(o, StringBuilder).Length = 0
         Else
            o = Nothing
         End If
      Next

      'Skip past any record separators
      Dim ch As Char = Me.ReadChar()
      ' Any run of CR and LF characters is skipped. As a result, blank lines never produce
      ' records, and CRLF, LF and CR line endings are all accepted.
      While ch = Microsoft.VisualBasic.ChrW(13) OrElse ch = Microsoft.VisualBasic.ChrW(10)
         ch = Me.ReadChar()
      End While

      'If EOF, we're done
      If ch = Microsoft.VisualBasic.ChrW(0) Then
         Return False
      End If

      While True

         'Start a new field
         Dim numChars As Integer = 0
         Dim sb As StringBuilder = Me.AddStringField()

         'If the field starts with a quote...
         If ch = Microsoft.VisualBasic.ChrW(39) OrElse ch = Microsoft.VisualBasic.ChrW(34) Then

            ' A field is quoted only if its first character is a single or a double quote, and
            ' only that same character closes it. A quote appearing later in an unquoted field
            ' is kept as literal text.
            Dim quote As Char = ch

            'Skip past the quote
            ch = Me.ReadChar()
            Dim done As Boolean = False

            'Read the field. Quote = quote means an embedded quote.
            'Quote,non-quote means end of field. Quote,EOF means
            'end of field. All is forgiven!
            While Not done

               ' Inside quotes, delimiters, CR and LF are field data. This lets a quoted field
               ' span lines. Only the matching quote or end of stream stops the scan.
               While ch <> Microsoft.VisualBasic.ChrW(0) AndAlso ch <> quote
                  numChars += 1
                  If numChars = ReadCharMax Then
                     Throw New ApplicationException("CSV file could not be read.  " & "The file may be corrupt or in an invalid format.")
                  End If
                  sb.Append(ch)
                  ch = Me.ReadChar()
               End While

               If ch = quote Then
                  done = True
                  ch = Me.ReadChar()

                  ' A doubled quote inside a quoted field stands for one literal quote, and
                  ' scanning continues. For example, "a""b" yields a"b.
                  If ch = quote Then
                     done = False
                     numChars += 1
                     If numChars = ReadCharMax Then
                        Throw New ApplicationException("CSV file could not be read.  " & "The file may be corrupt or in an invalid format.")
                     End If
                     sb.Append(ch)
                     ch = Me.ReadChar()
                  ElseIf ch <> ChrW(0) AndAlso Me.IsFieldDelimiter(ch) = False AndAlso ch <> ChrW(10) AndAlso ch <> ChrW(13) Then
                     ' When the closing quote is followed by something other than a delimiter,
                     ' line end or end of stream, the quotes are put back and the rest of the
                     ' field is appended as plain text. For example, 'ab'c yields 'ab'c, not
                     ' abc.
                     sb.Insert(0, quote)
                     sb.Append(quote)
                  End If
               End If
            End While
         End If

         'Read the rest of the field until end of file, eol or delimiter
         While ch <> ChrW(0) AndAlso Me.IsFieldDelimiter(ch) = False AndAlso ch <> ChrW(10) AndAlso ch <> ChrW(13)

            numChars += 1
            ' ReadCharMax is 100000 and the check runs before each append, so an unquoted field
            ' can hold at most 99,999 characters before the exception. When the field began
            ' with a quoted part, the count continues from the value reached there.
            If numChars = ReadCharMax Then
               Throw New ApplicationException("CSV file could not be read.  " & "The file may be corrupt or in an invalid format.")
            End If

            sb.Append(ch)
            ch = Me.ReadChar()
         End While

         If Me.IsFieldDelimiter(ch) Then
            ' Counting happens only while the delimiter is being detected. Delimiters inside
            ' quoted fields never reach this point, so they do not count toward detection.
            If Me._determiningFieldDelimiter AndAlso Me._fieldDelimiterCounts IsNot Nothing AndAlso Me._fieldDelimiterCounts.ContainsKey(ch) Then
               Me._fieldDelimiterCounts(ch) += 1
            End If

            'Skip past the delimiter and continue with the next field
            'If it is followed by EOF, CR or LF, add an empty last field and exit the loop
            ch = Me.ReadChar()

            ' A delimiter directly before a line end or end of stream yields an empty last
            ' field. For example, a,b, gives three fields, the last one empty.
            If ch = Microsoft.VisualBasic.ChrW(0) OrElse ch = Microsoft.VisualBasic.ChrW(13) OrElse ch = Microsoft.VisualBasic.ChrW(10) Then
               sb = Me.AddStringField()
               Exit While
            End If
         Else
            ' A CR, LF or end of stream ends the record. A following LF of a CRLF pair is left
            ' for the next Read to skip.
            Exit While
         End If
      End While

      'Add in extra fields
      If Me._extraColumns IsNot Nothing Then
         ' Extra column values follow the parsed fields in every record. Their ordinals line up
         ' with the template only when the row has as many parsed fields as the template has
         ' file columns.
         For Each dc As DataColumn In Me._extraColumns
            Me.AddExtraField(dc.DefaultValue)
         Next
      End If

      'Return success
      Return True
   End Function

   ''' <summary>
   ''' Holds the current line we are working with.
   ''' </summary>
   ''' <returns>The current line we are working with</returns>
   Public ReadOnly Property GetLine() As String
      Get
         Return Me.GetLine(False)
      End Get
   End Property

   Public ReadOnly Property [GetLine](ByVal useOriginalDelimiter As Boolean) As String
      Get
         Dim sbField As New StringBuilder()
         Dim strDelim As String
         ' The detected delimiter is used only when requested and only if detection found one.
         ' Otherwise a comma is used.
         If useOriginalDelimiter AndAlso Me._fieldDelimiter <> Microsoft.VisualBasic.ChrW(0) Then
            strDelim = Me._fieldDelimiter
         Else
            strDelim = ","
         End If

         For i As Integer = 0 To Me.FieldCount - 1
            ' Fields are joined as plain text and never requoted. For example, the record
            ' "a,b",c comes back as a,b,c, which reads as three fields.
            sbField.Append(Me._values(i).ToString())
            If i <> Me.FieldCount - 1 Then
               sbField.Append(strDelim)
            End If
         Next

         Return sbField.ToString()
      End Get
   End Property

   ''' <summary>
   ''' Holds the first line (header) we are working with.
   ''' </summary>
   ''' <returns>The first line (header) we are working with</returns>
   Public ReadOnly Property GetHeader() As String
      Get
         Dim sbField As New StringBuilder()
         ' Names come from the template, but the loop is bounded by the current row's field
         ' count. A shorter row therefore lists fewer names.
         For i As Integer = 0 To Me.FieldCount - 1
            sbField.Append(Me.GetName(i))
            If i <> Me.FieldCount - 1 Then
               sbField.Append(",")
            End If
         Next

         Return sbField.ToString()
      End Get
   End Property

   ''' <summary>
   ''' Returns the number of rows affected by the parsing statement.<par/>
   ''' <remarks>
   ''' <b>
   ''' It always returns zero, be cause the Read-only non-forward control of 
   ''' the data reader streaming context.
   ''' </b>
   ''' </remarks>
   ''' </summary>
   ''' <returns>Always return int zero</returns>
   Public ReadOnly Property RecordsAffected() As Integer Implements IDataReader.RecordsAffected
      Get
         Return 0
      End Get
   End Property

   ''' <summary>
   ''' Returns Number of columns.
   ''' </summary>
   ''' <returns>Returns the total number of columns for the current row</returns>
   ''' <remarks>In this forward-only stream-based data reader number of the 
   ''' column can be different from line to line.</remarks>
   Public ReadOnly Property FieldCount() As Integer Implements IDataReader.FieldCount
      Get
         Return _numFields
      End Get
   End Property

#End Region

#Region "IDataReader Methods"

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Boolean" /> object. 
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal.</param>
   ''' <returns>The value of the column.</returns>
   Public Function GetBoolean(ByVal i As Integer) As Boolean Implements IDataReader.GetBoolean
      ' Like the other typed getters, this converts the value returned by Item. An empty field
      ' in a non-string column arrives as DBNull, which the conversion rejects with
      ' InvalidCastException, so callers should check IsDBNull first.
      Return CBool(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as an <see cref="Byte" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetByte(ByVal i As Integer) As Byte Implements IDataReader.GetByte
      Return CByte(Me.Item(i))
   End Function

   ''' <summary>
   ''' <b>Not currently implemented, and always returns zero.</b>
   ''' </summary>
   ''' <param name="i"></param>
   ''' <param name="fieldOffset"></param>
   ''' <param name="buffer"></param>
   ''' <param name="bufferoffset"></param>
   ''' <param name="length"></param>
   ''' <returns></returns>
   Public Function GetBytes(ByVal i As Integer, ByVal fieldOffset As Long, ByVal buffer As Byte(), ByVal bufferoffset As Integer, ByVal length As Integer) As Long Implements IDataReader.GetBytes
      Return 0
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Char" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetChar(ByVal i As Integer) As Char Implements IDataReader.GetChar
      Return CChar(Me.Item(i))
   End Function

   ''' <summary>
   ''' <b>Not currently implemented, and always returns zero.</b>
   ''' </summary>
   ''' <param name="i"></param>
   ''' <param name="fieldoffset"></param>
   ''' <param name="buffer"></param>
   ''' <param name="bufferoffset"></param>
   ''' <param name="length"></param>
   ''' <returns></returns>
   Public Function GetChars(ByVal i As Integer, ByVal fieldoffset As Long, ByVal buffer As Char(), ByVal bufferoffset As Integer, ByVal length As Integer) As Long Implements IDataReader.GetChars
      Return 0
   End Function

   ''' <summary>
   ''' Gets a <see cref="IDataReader" /> to be used when the field points to more remote structured data.
   ''' </summary>
   ''' <param name="i">Index of the field to find</param>
   ''' <returns>Returns a IDataReader object</returns>
   ''' <remarks>
   ''' This method is not currently supported, and a null value is always returned.
   ''' </remarks>
   Public Function GetData(ByVal i As Integer) As IDataReader Implements IDataReader.GetData
      Return Nothing
   End Function

   ''' <summary>
   ''' Gets the data type information for the specified field. 
   ''' </summary>
   ''' <param name="i">Index of the column being requested</param>
   ''' <returns>String containing the identified datatype name of the object being requested</returns>
   Public Function GetDataTypeName(ByVal i As Integer) As String Implements IDataReader.GetDataTypeName
      ' Types and names come from the template by ordinal. The ordinal must be below the
      ' template's column count, whatever the current row holds.
      Return _protoTable.Columns(i).DataType.Name
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="DateTime" /> object. 
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetDateTime(ByVal i As Integer) As DateTime Implements IDataReader.GetDateTime
      Return CDate(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Decimal" /> object.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetDecimal(ByVal i As Integer) As Decimal Implements IDataReader.GetDecimal
      Return CDec(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Double" /> object.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetDouble(ByVal i As Integer) As Double Implements IDataReader.GetDouble
      Return CDbl(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the <see cref="Type" /> information corresponding to the type of <see cref="Object"/> that would be 
   ''' returned by <see cref="GetValue" />. 
   ''' </summary>
   ''' <param name="i">Index of the column being requested</param>
   ''' <returns>The System.Type class that relates to the column requested</returns>
   Public Function GetFieldType(ByVal i As Integer) As Type Implements IDataReader.GetFieldType
      Return _protoTable.Columns(i).DataType
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Single" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetFloat(ByVal i As Integer) As Single Implements IDataReader.GetFloat
      Return CSng(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a Globally Universal Identifier. 
   ''' </summary>
   ''' <param name="i">Index of the column being requestedz</param>
   ''' <returns>The value of the column.</returns>
   Public Function GetGuid(ByVal i As Integer) As Guid Implements IDataReader.GetGuid
      If Me.Item(i) Is Nothing Then Return Nothing
      Return New Guid(CStr(Me.Item(i)))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Int16" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetInt16(ByVal i As Integer) As Short Implements IDataReader.GetInt16
      Return CShort(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Int32" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetInt32(ByVal i As Integer) As Integer Implements IDataReader.GetInt32
      Return CInt(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the value of the specified column as a <see cref="Int64" /> value.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The value of the column</returns>
   Public Function GetInt64(ByVal i As Integer) As Long Implements IDataReader.GetInt64
      Return CLng(Me.Item(i))
   End Function

   ''' <summary>
   ''' Gets the name for the field to find. 
   ''' </summary>
   ''' <param name="i">Index of the field to find</param>
   ''' <returns>The string name of the column</returns>
   Public Function GetName(ByVal i As Integer) As String Implements IDataReader.GetName
      Return _protoTable.Columns(i).ColumnName
   End Function

   ''' <summary>
   ''' Gets the index of the named field.
   ''' </summary>
   ''' <param name="name">The name of the field to find</param>
   ''' <returns>The index of the named field</returns>
   Public Function GetOrdinal(ByVal name As String) As Integer Implements IDataReader.GetOrdinal
      ' The DataColumnCollection name indexer returns Nothing for an unknown name, hence the
      ' explicit check. Names are looked up in the template, not in the current row.
      Dim column As DataColumn = _protoTable.Columns(name)
      If column Is Nothing Then
         Throw New ApplicationException(String.Format("Field '{0}' does not exist in the current row.", name))
      End If
      Return column.Ordinal
   End Function

   ''' <summary>
   ''' Return the value of the specified field. 
   ''' </summary>
   ''' <param name="i">Index of the field to find</param>
   ''' <returns>The value in String datatype</returns>
   ''' <remarks>when type of sb is System.Text.StringBuilder; 
   ''' This property is later then StringBuilder.ToString() method. </remarks>
   Public Function GetString(ByVal i As Integer) As String Implements IDataReader.GetString
      Return Me.getItemString(i)
   End Function

   ''' <summary>
   ''' Returns the value of specified column. 
   ''' </summary>
   ''' <param name="i">Index of the field to find</param>
   ''' <returns>The value of specified column</returns>
   Public Function GetValue(ByVal i As Integer) As Object Implements IDataReader.GetValue
      Return Me.Item(i)
   End Function

   ''' <summary>
   ''' Gets all attribute columns in the collection for the current row. 
   ''' </summary>
   ''' <param name="values">An array of <see cref="T:System.Object" /> to copy the attribute columns into</param>
   ''' <returns>The number of instances of <see cref="T:System.Object" /> in the array.</returns>
   Public Function GetValues(ByVal values As Object()) As Integer Implements IDataReader.GetValues
      If values Is Nothing Then Throw New ArgumentNullException("values")
      ' This copies only as many values as both the array and the current row allow. The return
      ' value is the number of values copied.
      For i As Integer = 0 To UBound(values)
         If i <= Me.FieldCount - 1 Then values(i) = Me.Item(i)
      Next i
      Return Math.Min(values.Length, Me.FieldCount)
   End Function

   ''' <summary>
   ''' Gets a value that indicates whether the column contains nonexistent or missing values.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns><b>true</b> if the specified column is equivalent to <see cref="T:System.DBNull" />; otherwise <b>false</b>.</returns>
   Public Function IsDBNull(ByVal i As Integer) As Boolean Implements IDataReader.IsDBNull
      Return (Me.Item(i) Is DBNull.Value)
   End Function

   Private Function getItemString(ByVal i As Integer) As String
      ' This returns the raw field text with no type conversion. It is used for header names,
      ' which must be read before any template types apply.
      If i > Me.FieldCount - 1 Then
         ' With the mismatch setting on, a row shorter than the header reads its missing fields
         ' as empty text instead of throwing.
         If Me._ignoreColumnMismatch Then
            Return String.Empty
         Else
            Throw New ApplicationException(String.Format("Field '{0}' does not exist in the current row.", i))
         End If
      End If
      Return Me._values(i).ToString()
   End Function

#End Region

#Region "IDataReader Proprieties"

   ''' <summary>
   ''' Gets the column located at the specified index.
   ''' </summary>
   ''' <param name="i">Zero-based column ordinal</param>
   ''' <returns>The column in its native format</returns>
   Public ReadOnly Property Item(ByVal i As Integer) As Object Implements IDataReader.Item
      Get
         ' Indexes past the current row's field count throw unless the mismatch setting is on,
         ' in which case Nothing is returned rather than DBNull.
         If i > Me.FieldCount - 1 Then
            If Me._ignoreColumnMismatch Then
               Return Nothing
            Else
               Throw New ApplicationException(String.Format("Field '{0}' does not exist in the current row.", i))
            End If
         End If
         ' Only parsed fields, which are held as StringBuilder, are converted. The target type
         ' comes from the template column at the same ordinal, so a row with more fields than
         ' the template has no column to look up there.
         If Me._values(i) IsNot Nothing AndAlso TypeOf Me._values(i) Is StringBuilder Then
            If Me._ignoreColumnMismatch AndAlso i > _protoTable.Columns.Count - 1 Then Return Me._values(i).ToString()
            Dim fieldType As Type = Me.GetFieldType(i)
            Dim fieldValue As String = Me._values(i).ToString()
            If fieldType Is GetType(String) Then
               Return fieldValue
            Else
               ' An empty field in a non-string column becomes DBNull. In a string column it
               ' stays an empty string.
               If String.IsNullOrEmpty(fieldValue) Then
                  Return DBNull.Value
               Else
                  If fieldType Is GetType(Integer) Then
                     ' These Visual Basic conversions use the current culture and may round.
                     ' For example, "2.5" in an Integer column gives 2 and "3.5" gives 4. Text
                     ' that cannot be converted throws InvalidCastException.
                     Return CInt(fieldValue)
                  ElseIf fieldType Is GetType(Long) Then
                     Return CLng(fieldValue)
                  ElseIf fieldType Is GetType(Short) Then
                     Return CShort(fieldValue)
                  ElseIf fieldType Is GetType(Decimal) Then
                     Return CDec(fieldValue)
                  ElseIf fieldType Is GetType(Guid) Then
                     Return New Guid(fieldValue)
                  ElseIf fieldType Is GetType(Byte) Then
                     Return CByte(fieldValue)
                  ElseIf fieldType Is GetType(Date) Then
                     Return CDate(fieldValue)
                  ElseIf fieldType Is GetType(Boolean) Then
                     Return CBool(fieldValue)
                  ElseIf fieldType Is GetType(Char) Then
                     Return CChar(fieldValue)
                  ElseIf fieldType Is GetType(Double) Then
                     Return CDbl(fieldValue)
                  ElseIf fieldType Is GetType(Single) Then
                     Return CSng(fieldValue)
                  Else
                     ' Column types not listed above receive the field text unconverted.
                     Return fieldValue
                  End If
               End If
            End If
         End If
         ' Values appended for extra columns are returned exactly as stored, without
         ' conversion.
         Return Me._values(i)
      End Get
   End Property

   ''' <summary>
   ''' Gets the column with the specified name.
   ''' </summary>
   ''' <param name="name">The name of the column</param>
   ''' <returns>The column in its native format</returns>
   Public ReadOnly Property Item(ByVal name As String) As Object Implements IDataReader.Item
      Get
         Return Me.Item(Me.GetOrdinal(name))
      End Get
   End Property

#End Region

#Region "IDisposable Methods"

   ''' <summary>
   ''' Releases all resources used by the object.
   ''' </summary>
   Public Sub Dispose() Implements IDisposable.Dispose
      ' Disposing is the same as closing, so the stream is released either way.
      Close()
   End Sub

#End Region

#Region "Helper methods"

   Private Function ReadChar() As Char
      ' The buffer is refilled only after every character read so far has been consumed. A Read
      ' returning 0 leaves _used at 0, which the next check treats as end of stream.
      If Me._pos = Me._used Then
         Me._pos = 0
         Me._used = Me._reader.Read(Me._buffer, 0, Me._buffer.Length)
      End If

      Dim ch As Char
      ' End of stream is signalled by ChrW(0). A NUL character in the data is therefore
      ' indistinguishable from the end: it ends the field, and at the start of a record it ends
      ' reading.
      If Me._pos = Me._used Then
         ch = ChrW(0)
      Else
         ch = Me._buffer(Me._pos)
         Me._pos += 1
      End If

      Return ch
   End Function


   Private Function AddStringField() As StringBuilder
      ' One StringBuilder is kept per field position. The list grows to the widest row seen and
      ' is reused across records to avoid reallocation.
      If Me._numFields = Me._values.Count Then
         Me._values.Add(New StringBuilder())
      ElseIf Not TypeOf Me._values(Me._numFields) Is StringBuilder Then
         Me._values(Me._numFields) = New StringBuilder()
      End If

      Me._numFields += 1
      Dim sb As StringBuilder = DirectCast(Me._values(Me._numFields - 1), StringBuilder)
      sb.Length = 0
      Return sb
   End Function

   Private Function AddExtraField(ByVal value As Object) As Object
      If Me._numFields = Me._values.Count Then
         Me._values.Add(value)
      End If

      Me._numFields += 1
      Me._values(Me._numFields - 1) = value
      Return value
   End Function

   ''' <summary>
   ''' Check if a column with the given name exists
   ''' </summary>
   ''' <param name="name">The name of the column</param>
   ''' <returns>Boolean indicating the column exists or not</returns>
   Public Function ColumnExists(ByVal name As String) As Boolean
      Dim dc As DataColumn = _protoTable.Columns(name)

      'Check if the name exists in the proto table
      If dc Is Nothing Then
         Return False
      End If
      Return True
   End Function

   ''' <summary>
   ''' Check if a column with the given name exists and returns its index through a ref
   ''' </summary>
   ''' <param name="name">The name of the column</param>
   ''' <param name="index">The index of the column</param>
   ''' <returns>Boolean indicating the column exists or not</returns>
   Public Function ColumnExists(ByVal name As String, ByRef index As Integer) As Boolean
      Dim dc As DataColumn = _protoTable.Columns(name)

      'Check if the name exists in the proto table
      If dc Is Nothing Then
         Return False
      End If
      index = dc.Ordinal
      Return True
   End Function

   ''' <summary>
   ''' Add additional columns to be parsed in from the stream
   ''' </summary>
   ''' <param name="column">The <see cref="DataColumn"/> to be added to the stream reader</param>
   Public Sub AddExtraColumn(ByVal column As DataColumn)

      'Check if the name exists in the proto table
      If Me.ColumnExists(column.ColumnName) Then
         ' Names are checked against the template, which includes both file columns and extra
         ' columns added earlier.
         Throw New ApplicationException(String.Format("Field '{0}' already exists in the data reader.", column.ColumnName))
      End If
      If column.DefaultValue Is Nothing Then
         Throw New ApplicationException(String.Format("Extra columns can only be added if they have a default value."))
      End If

      'Initialize the extra fields
      If Me._extraColumns Is Nothing Then
         Me._extraColumns = New List(Of DataColumn)()
      End If

      'Add the column specified
      Me._extraColumns.Add(column)
      ' The column joins the template table, so it appears in GetName, GetOrdinal and
      ' GetFieldType. DataColumnCollection.Add throws if the column already belongs to another
      ' table.
      Me._protoTable.Columns.Add(column)

      'Initialize the schema table
      ' The schema table is rebuilt so that GetSchemaTable includes the new column.
      Me._schemaTable = New DataTableReader(Me._protoTable).GetSchemaTable()
   End Sub

   ''' <summary>
   ''' The extra columns that were added to the file
   ''' </summary>
   Public ReadOnly Property ExtraColumns() As System.Collections.ObjectModel.ReadOnlyCollection(Of DataColumn)
      Get
         ' The backing list exists only after the first AddExtraColumn call. Before that it is
         ' Nothing, and an empty collection is returned.
         If _extraColumns Is Nothing Then Return New System.Collections.ObjectModel.ReadOnlyCollection(Of DataColumn)(New List(Of DataColumn)())
         Return New System.Collections.ObjectModel.ReadOnlyCollection(Of DataColumn)(_extraColumns)
      End Get
   End Property

   ''' <summary>
   ''' Returns true if the specified character is a field delimiter.
   ''' </summary>
   ''' <param name="ch">The <see cref="Char">Char</see> to be tested</param>
   ''' <returns>Boolean indicating whether the specified character is a field delimiter</returns>
   ''' <remarks>If we are currently determining what is (or are) the valid 
   ''' field delimiters, or no field delimiter has been determined, then this 
   ''' method will return true if 'ch' is a known, valid field delimiter.  
   ''' Otherwise, this method will return true only if 'ch' is the 
   ''' determined field delimiter.
   ''' </remarks>
   Private Function IsFieldDelimiter(ByVal ch As Char) As Boolean

      ' In detection mode, or when no delimiter was found, any of the four candidates splits
      ' fields. Once a delimiter is chosen, the other three are ordinary text. So a file
      ' detected as semicolon-separated keeps its commas inside values.
      If _determiningFieldDelimiter OrElse Me._fieldDelimiter = Microsoft.VisualBasic.ChrW(0) Then
         Select Case ch
            Case ","c, ";"c, ChrW(9), "|"c
               Return True
         End Select
      Else
         Return (ch = Me._fieldDelimiter)
      End If

      Return False

   End Function

   ''' <summary>
   ''' Attempt to discover what field delimiter is being used within the context
   ''' of this csv file.
   ''' </summary>
   Private Sub DetermineFieldDelimiter()

      Dim maxCount As Integer = 0

      Try

         'Set flag indicating that we're in field delimiter determination mode
         Me._determiningFieldDelimiter = True
         Me._fieldDelimiterCounts = New Dictionary(Of Char, Integer)()

         'Add all possible field delimiters
         With Me._fieldDelimiterCounts
            ' These four characters are the only candidates. Any other separator is read as
            ' part of the field text.
            .Add(","c, 0)
            .Add(";"c, 0)
            .Add(ChrW(9), 0)
            .Add("|"c, 0)
         End With

         'We peek through the first 5 lines of data (or until EOF - whichever comes first)
         For index As Integer = 1 To 5

            'Read in the next record
            If Me.Read() = False Then
               ' Files with fewer than five records are detected from the records they have.
               ' The header row, when present, is among the five.
               Exit For
            End If

         Next

         'Pick the most frequent field delimiter.  If none was encountered, no field delimiter is set
         For Each kvp As KeyValuePair(Of Char, Integer) In Me._fieldDelimiterCounts
            ' The strict comparison means a tie keeps the delimiter examined first. If no
            ' candidate was ever seen, maxCount stays 0, _fieldDelimiter stays ChrW(0), and
            ' IsFieldDelimiter keeps accepting all four candidates for the whole file.
            If kvp.Value > maxCount Then
               Me._fieldDelimiter = kvp.Key
               maxCount = kvp.Value
            End If
         Next

      Finally

         'We're no longer in "determining field delimiter" mode
         Me._determiningFieldDelimiter = False

         'Clear out the collection of field delimiter counts
         If (Me._fieldDelimiterCounts IsNot Nothing) Then
            ' The counts are dropped so that ordinary Reads after detection do nothing at the
            ' counting step. The rewind below runs even if detection throws, so the reader
            ' never starts mid-stream.
            Me._fieldDelimiterCounts.Clear()
            Me._fieldDelimiterCounts = Nothing
         End If

         'Rewind to the beginning
         ResetStreamPosition(Me._reader.BaseStream)

      End Try

   End Sub

#End Region

End Class
