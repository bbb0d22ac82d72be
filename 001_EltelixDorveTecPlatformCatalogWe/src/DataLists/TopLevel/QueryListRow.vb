Namespace DataLists.TopLevel

    ''' <summary>
    ''' One row of the saved-query list. Columns map by position, not by name. The index order in
    ''' the constructor must match the order the server outputs, or every following value lands in
    ''' the wrong property.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueryListRow

        ''' <summary>
        ''' Each public property below only reads or writes its own private field, with no checks or
        ''' conversion, so after construction any value can be assigned, including Nothing for the
        ''' String properties.
        ''' </summary>
        Private _ID As System.Guid
        ''' <summary>
        ''' ID is filled from index 0. A row built with the parameterless constructor keeps
        ''' Guid.Empty here until a caller sets it.
        ''' </summary>
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Private _NAME As String
        ''' <summary>
        ''' NAME and DESCRIPTION take indexes 1 and 2 as raw text, so surrounding spaces or an empty
        ''' string from the server are kept unchanged.
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Private _DESCRIPTION As String
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        ''' <summary>
        ''' RECORDTYPEID takes index 3 and goes through the same Guid conversion as ID. Any handling
        ''' of blank or malformed text is left to DataListUtility.
        ''' </summary>
        Private _RECORDTYPEID As System.Guid
        Public Property RECORDTYPEID() As System.Guid
            Get
                Return _RECORDTYPEID
            End Get
            Set(ByVal value As System.Guid)
                _RECORDTYPEID = value
            End Set
        End Property

        Private _PRIMARYKEYFIELD As String
        Public Property PRIMARYKEYFIELD() As String
            Get
                Return _PRIMARYKEYFIELD
            End Get
            Set(ByVal value As String)
                _PRIMARYKEYFIELD = value
            End Set
        End Property

        ''' <summary>
        ''' The field keeps its underscore prefix without brackets, because _TYPE is an ordinary
        ''' identifier. Only the property name needs escaping.
        ''' </summary>
        Private _TYPE As String
        ''' <summary>
        ''' The brackets let the reserved word Type serve as a property name. On the other bracketed
        ''' names they change nothing.
        ''' </summary>
        Public Property [TYPE]() As String
            Get
                Return _TYPE
            End Get
            Set(ByVal value As String)
                _TYPE = value
            End Set
        End Property

        Private _QUERYCATEGORYCODEID As System.Guid
        Public Property QUERYCATEGORYCODEID() As System.Guid
            Get
                Return _QUERYCATEGORYCODEID
            End Get
            Set(ByVal value As System.Guid)
                _QUERYCATEGORYCODEID = value
            End Set
        End Property

        Private _QUERYCATEGORYCODE_DESCRIPTION As String
        Public Property QUERYCATEGORYCODE_DESCRIPTION() As String
            Get
                Return _QUERYCATEGORYCODE_DESCRIPTION
            End Get
            Set(ByVal value As String)
                _QUERYCATEGORYCODE_DESCRIPTION = value
            End Set
        End Property

        Private _CATALOG_NAME As String
        Public Property [CATALOG_NAME]() As String
            Get
                Return _CATALOG_NAME
            End Get
            Set(ByVal value As String)
                _CATALOG_NAME = value
            End Set
        End Property

        Private _OWNER As String
        ''' <summary>
        ''' OWNER (index 9) and OWNERID (index 10) are filled from separate columns, and nothing in
        ''' this class checks that they refer to the same owner.
        ''' </summary>
        Public Property [OWNER]() As String
            Get
                Return _OWNER
            End Get
            Set(ByVal value As String)
                _OWNER = value
            End Set
        End Property

        Private _OWNERID As System.Guid
        Public Property OWNERID() As System.Guid
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As System.Guid)
                _OWNERID = value
            End Set
        End Property

        Private _OTHERSCANMODIFY As Boolean
        ''' <summary>
        ''' OTHERSCANMODIFY (index 11) and USERCANEDIT (index 22) are independent Booleans. This
        ''' class never combines them into a single permission.
        ''' </summary>
        Public Property OTHERSCANMODIFY() As Boolean
            Get
                Return _OTHERSCANMODIFY
            End Get
            Set(ByVal value As Boolean)
                _OTHERSCANMODIFY = value
            End Set
        End Property

        ''' <summary>
        ''' This is the only date in the row, and it is Nullable, so it can hold Nothing.
        ''' </summary>
        Private _DATEADDED As System.Nullable(Of System.DateTime)
        ''' <summary>
        ''' Callers should test HasValue before reading Value, because Value on an empty Nullable
        ''' throws InvalidOperationException.
        ''' </summary>
        Public Property DATEADDED() As System.Nullable(Of System.DateTime)
            Get
                Return _DATEADDED
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _DATEADDED = value
            End Set
        End Property

        Private _ADDEDBYUSER As String
        Public Property [ADDEDBYUSER]() As String
            Get
                Return _ADDEDBYUSER
            End Get
            Set(ByVal value As String)
                _ADDEDBYUSER = value
            End Set
        End Property

        Private _ISBROWSABLE As Boolean
        Public Property [ISBROWSABLE]() As Boolean
            Get
                Return _ISBROWSABLE
            End Get
            Set(ByVal value As Boolean)
                _ISBROWSABLE = value
            End Set
        End Property

        Private _SITE As String
        Public Property [SITE]() As String
            Get
                Return _SITE
            End Get
            Set(ByVal value As String)
                _SITE = value
            End Set
        End Property

        Private _ISQUERY As Boolean
        Public Property [ISQUERY]() As Boolean
            Get
                Return _ISQUERY
            End Get
            Set(ByVal value As Boolean)
                _ISQUERY = value
            End Set
        End Property

        Private _PARENTFOLDERID As System.Guid
        ''' <summary>
        ''' PARENTFOLDERID is a plain Guid, so a missing parent can only appear as whatever the
        ''' converter returns, for example Guid.Empty, and never as Nothing.
        ''' </summary>
        Public Property PARENTFOLDERID() As System.Guid
            Get
                Return _PARENTFOLDERID
            End Get
            Set(ByVal value As System.Guid)
                _PARENTFOLDERID = value
            End Set
        End Property

        Private _IMAGEKEY As String
        Public Property IMAGEKEY() As String
            Get
                Return _IMAGEKEY
            End Get
            Set(ByVal value As String)
                _IMAGEKEY = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer, unlike the Nullable DATEADDED, so it has no Nothing state of its own.
        ''' Read it together with DISPLAYORDERNOTSET.
        ''' </summary>
        Private _DISPLAYORDER As Integer
        Public Property DISPLAYORDER() As Integer
            Get
                Return _DISPLAYORDER
            End Get
            Set(ByVal value As Integer)
                _DISPLAYORDER = value
            End Set
        End Property

        Private _DISPLAYORDERNOTSET As Boolean
        ''' <summary>
        ''' A row from the parameterless constructor has DISPLAYORDER 0 and DISPLAYORDERNOTSET
        ''' False. Read together, these look like an explicit order of 0 rather than an unset one,
        ''' so set both when building rows by hand.
        ''' </summary>
        Public Property DISPLAYORDERNOTSET() As Boolean
            Get
                Return _DISPLAYORDERNOTSET
            End Get
            Set(ByVal value As Boolean)
                _DISPLAYORDERNOTSET = value
            End Set
        End Property

        Private _MOBILIZE As Boolean
        Public Property MOBILIZE() As Boolean
            Get
                Return _MOBILIZE
            End Get
            Set(ByVal value As Boolean)
                _MOBILIZE = value
            End Set
        End Property

        Private _USERCANEDIT As Boolean
        Public Property USERCANEDIT() As Boolean
            Get
                Return _USERCANEDIT
            End Get
            Set(ByVal value As Boolean)
                _USERCANEDIT = value
            End Set
        End Property

        ''' <summary>
        ''' The numeric code and QUERY_TYPE_NAME come from separate columns. Neither is derived from
        ''' the other here.
        ''' </summary>
        Private _QUERY_TYPE As Integer
        Public Property QUERY_TYPE() As Integer
            Get
                Return _QUERY_TYPE
            End Get
            Set(ByVal value As Integer)
                _QUERY_TYPE = value
            End Set
        End Property

        Private _QUERY_TYPE_NAME As String
        Public Property [QUERY_TYPE_NAME]() As String
            Get
                Return _QUERY_TYPE_NAME
            End Get
            Set(ByVal value As String)
                _QUERY_TYPE_NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Builds a row without server data. Every field keeps its type default: Guid.Empty,
        ''' Nothing, False or 0.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only this assembly fills rows from server values, through
        ''' QueryList.CreateListRow.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' The column check runs before any index is read. It is given QueryList.SpecId so the
            ' check is tied to this list.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(24, dataListRowValues, QueryList.SpecId)
            ' Guid, Boolean, date and Integer columns are converted through DataListUtility. Text
            ' columns are stored exactly as received.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' Text columns are copied by reference straight from the array. Whatever sits at that
            ' index, including an empty string or Nothing, becomes the property value.
            _NAME = dataListRowValues(1)
            _DESCRIPTION = dataListRowValues(2)
            _RECORDTYPEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
            _PRIMARYKEYFIELD = dataListRowValues(4)
            ' Index 5 fills the field behind the bracketed TYPE property. The brackets affect only
            ' how the property is named, not this assignment.
            _TYPE = dataListRowValues(5)
            _QUERYCATEGORYCODEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
            _QUERYCATEGORYCODE_DESCRIPTION = dataListRowValues(7)
            _CATALOG_NAME = dataListRowValues(8)
            _OWNER = dataListRowValues(9)
            ' Worked example of the positional rule: if the server inserted a new column at index
            ' 10, OWNERID would receive that column's text, and OTHERSCANMODIFY would then receive
            ' the old OWNERID value, so every later index here would have to move up by one.
            _OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))
            _OTHERSCANMODIFY = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
            ' This is the only call to DataListStringValueToDate. Its result is stored in the
            ' Nullable field, so the converter decides whether an empty cell becomes Nothing.
            _DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(12))
            _ADDEDBYUSER = dataListRowValues(13)
            ' Boolean columns sit at indexes 11, 14, 16, 20, 21 and 22, and they all use the same
            ' DataListStringValueToBool conversion.
            _ISBROWSABLE = DataListUtility.DataListStringValueToBool(dataListRowValues(14))
            _SITE = dataListRowValues(15)
            _ISQUERY = DataListUtility.DataListStringValueToBool(dataListRowValues(16))
            _PARENTFOLDERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(17))
            _IMAGEKEY = dataListRowValues(18)
            ' DataListStringValueToInt is used only here and at index 23. Any rule for blank or
            ' non-numeric text is left to DataListUtility.
            _DISPLAYORDER = DataListUtility.DataListStringValueToInt(dataListRowValues(19))
            ' DISPLAYORDERNOTSET is read from the column right after DISPLAYORDER. Keep these two
            ' adjacent if the column order changes.
            _DISPLAYORDERNOTSET = DataListUtility.DataListStringValueToBool(dataListRowValues(20))
            _MOBILIZE = DataListUtility.DataListStringValueToBool(dataListRowValues(21))
            _USERCANEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(22))
            _QUERY_TYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(23))
            ' QUERY_TYPE_NAME is read last, from index 24, after all the converted columns have
            ' already been assigned.
            _QUERY_TYPE_NAME = dataListRowValues(24)
        End Sub

    End Class

End Namespace
