' Holds one row of the batch exception chain data list as typed values, and turns a raw string row
' from the data list service into those values. The Friend constructor is the parsing path. It
' first passes the raw array and BatchExceptionChainDataList.SpecId to the column-count check. It
' then reads each position in a fixed order, so the server's column order must match the order of
' assignments below. The public parameterless constructor and the setters let callers build or
' change a row by hand. Every property passes straight through to its backing field with no
' checks.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Batch
    ''' <summary>
    ''' The Serializable attribute means the private fields below make up the serialized form of a
    ''' row. Adding, renaming or retyping a field changes that form.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchExceptionChainDataListRow
        Private _ID As System.Guid
        Private _BATCHNUMBER As String
        Private _DESCRIPTION As String
        Private _OWNER As String
        Private _STATUS As String
        Private _CATEGORY As String
        ''' <summary>
        ''' A Byte holds only 0 to 255. It is filled from position 6 of the raw row.
        ''' </summary>
        Private _STATUSCODE As Byte
        Private _CONTROLREPORTVISIBLE As Boolean
        Private _EXCEPTIONREPORTVISIBLE As Boolean
        Private _LEVEL As Integer
        ''' <summary>
        ''' Filled from position 10, the last position the parsing constructor reads.
        ''' </summary>
        Private _REPORTID As System.Guid

        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get
            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property OWNER() As String
            Get
                Return _OWNER
            End Get
            Set(ByVal value As String)
                _OWNER = value
            End Set
        End Property

        Public Property STATUS() As String
            Get
                Return _STATUS
            End Get
            Set(ByVal value As String)
                _STATUS = value
            End Set
        End Property

        Public Property CATEGORY() As String
            Get
                Return _CATEGORY
            End Get
            Set(ByVal value As String)
                _CATEGORY = value
            End Set
        End Property

        Public Property STATUSCODE() As Byte
            Get
                Return _STATUSCODE
            End Get
            Set(ByVal value As Byte)
                _STATUSCODE = value
            End Set
        End Property

        Public Property CONTROLREPORTVISIBLE() As Boolean
            Get
                Return _CONTROLREPORTVISIBLE
            End Get
            Set(ByVal value As Boolean)
                _CONTROLREPORTVISIBLE = value
            End Set
        End Property

        Public Property EXCEPTIONREPORTVISIBLE() As Boolean
            Get
                Return _EXCEPTIONREPORTVISIBLE
            End Get
            Set(ByVal value As Boolean)
                _EXCEPTIONREPORTVISIBLE = value
            End Set
        End Property

        Public Property LEVEL() As Integer
            Get
                Return _LEVEL
            End Get
            Set(ByVal value As Integer)
                _LEVEL = value
            End Set
        End Property

        Public Property REPORTID() As System.Guid
            Get
                Return _REPORTID
            End Get
            Set(ByVal value As System.Guid)
                _REPORTID = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every field at its type's default value: Nothing for the strings, False for the
        ''' flags and 0 for the numbers. No service data is involved.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Because this constructor is Friend, only code in this assembly can build a row from raw
        ''' values. The mapping is position 0 ID, 1 BATCHNUMBER, 2 DESCRIPTION, 3 OWNER, 4 STATUS, 5
        ''' CATEGORY, 6 STATUSCODE, 7 CONTROLREPORTVISIBLE, 8 EXCEPTIONREPORTVISIBLE, 9 LEVEL and 10
        ''' REPORTID. The array therefore needs at least 11 elements; otherwise reading index 10
        ''' raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' This check runs before any field is assigned, so if it throws, construction stops
            ' and the caller gets no row.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, BatchExceptionChainDataList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' The text columns are stored exactly as received, with no conversion, trimming or
            ' null handling.
            Me._BATCHNUMBER = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._OWNER = dataListRowValues(3)
            Me._STATUS = dataListRowValues(4)
            Me._CATEGORY = dataListRowValues(5)
            ' The typed columns go through the DataListUtility converters, so how an empty or
            ' malformed value is treated is decided there, not here.
            Me._STATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(6))
            Me._CONTROLREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
            Me._EXCEPTIONREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            Me._LEVEL = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
            Me._REPORTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))

        End Sub

    End Class

End Namespace
