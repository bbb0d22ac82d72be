' Defines the typed row for AdHocQueryList. A Friend constructor turns one data-list result, given
' as an array of strings, into twenty-two typed fields, and public properties expose each field
' through a plain getter and setter. Before any field is read, the constructor asks
' DataListServices to check the column count against AdHocQueryList.SpecId, so a result of the
' wrong shape is caught there rather than surfacing later as a bad conversion. The public
' parameterless constructor and the Serializable attribute let a row also be built or restored
' without a service result, with every field left at its default.
Namespace DataLists.TopLevel

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AdHocQueryListRow

    ''' <summary>
    ''' Initializes a new instance of the AdHocQueryListRow class.
    ''' </summary>
    Public Sub New()
      ' Leaves every Guid as Guid.Empty, every Boolean False, DISPLAYORDER 0, Date_added with no
      ' value and every String Nothing.
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Initializes a new instance of the AdHocQueryListRow class.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)

      ' Ensure the datalink provider returned the expected number of columns
      Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(21, dataListRowValues, AdHocQueryList.SpecId)

      ' Values are read by position, 0 through 21, so this order must match the column order of
      ' the list's output. Inserting or removing a column shifts every later value into the wrong
      ' field. Guid, Boolean, Int32 and Date columns go through DataListUtility converters, and
      ' those converters decide what blank text becomes.
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      ' String columns are stored exactly as received, with no trimming and no change from Nothing
      ' to empty.
      Me._Name = dataListRowValues(1)
      Me._Description = dataListRowValues(2)
      ' RecordTypeID and QueryCategoryCodeID come from positions 3 and 5, while the text in
      ' positions 4 and 6 goes into Type and Category; each pair is read independently.
      Me._RecordTypeID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
      Me._Type = dataListRowValues(4)
      Me._QueryCategoryCodeID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
      Me._Category = dataListRowValues(6)
      Me._Source_view = dataListRowValues(7)
      Me._Owner = dataListRowValues(8)
      Me._OwnerID = DataListUtility.DataListStringValueToGuid(dataListRowValues(9))
      Me._Others_can_modify = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      ' Date_added is the only nullable field, so it alone can hold "no value" instead of a type
      ' default.
      Me._Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(11))
      Me._Added_by_user = dataListRowValues(12)
      Me._IsBrowsable = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
      Me._Site = dataListRowValues(14)
      Me._ISQUERY = DataListUtility.DataListStringValueToBool(dataListRowValues(15))
      Me._PARENTFOLDERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(16))
      Me._IMAGEKEY = dataListRowValues(17)
      ' DISPLAYORDER and the DISPLAYORDERNOTSET flag at the next position are read separately; the
      ' flag is not derived from the number here.
      Me._DISPLAYORDER = DataListUtility.DataListStringValueToInt(dataListRowValues(18))
      Me._DISPLAYORDERNOTSET = DataListUtility.DataListStringValueToBool(dataListRowValues(19))
      Me._MOBILIZE = DataListUtility.DataListStringValueToBool(dataListRowValues(20))
      Me._USERCANEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(21))
    End Sub

    ''' <summary>
    ''' Backing fields for the properties below; only the constructor and the setters write them.
    ''' </summary>
    Private _ID As System.Guid
    Private _Name As String
    Private _Description As String
    Private _RecordTypeID As System.Guid
    Private _Type As String
    Private _QueryCategoryCodeID As System.Guid
    Private _Category As String
    Private _Source_view As String
    Private _Owner As String
    Private _OwnerID As System.Guid
    Private _Others_can_modify As Boolean
    Private _Date_added As System.Nullable(Of DateTime)
    Private _Added_by_user As String
    Private _IsBrowsable As Boolean
    Private _Site As String
    Private _ISQUERY As Boolean
    Private _PARENTFOLDERID As System.Guid
    Private _IMAGEKEY As String
    Private _DISPLAYORDER As Int32
    Private _DISPLAYORDERNOTSET As Boolean
    Private _MOBILIZE As Boolean
    Private _USERCANEDIT As Boolean

    ''' <summary>
    ''' Every property below is a plain pass-through to its backing field. Setters accept any value
    ''' without validation, and changing one never updates a related field, such as Owner versus
    ''' OwnerID.
    ''' </summary>
    Public Property ID() As System.Guid
      Get
        Return Me._ID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._ID = value
      End Set
    End Property

    Public Property Name() As String
      Get
        Return Me._Name
      End Get
      Set(ByVal value As Global.System.String)
        Me._Name = value
      End Set
    End Property

    Public Property Description() As String
      Get
        Return Me._Description
      End Get
      Set(ByVal value As Global.System.String)
        Me._Description = value
      End Set
    End Property

    Public Property RecordTypeID() As System.Guid
      Get
        Return Me._RecordTypeID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._RecordTypeID = value
      End Set
    End Property

    Public Property Type() As String
      Get
        Return Me._Type
      End Get
      Set(ByVal value As Global.System.String)
        Me._Type = value
      End Set
    End Property

    Public Property QueryCategoryCodeID() As System.Guid
      Get
        Return Me._QueryCategoryCodeID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._QueryCategoryCodeID = value
      End Set
    End Property

    Public Property Category() As String
      Get
        Return Me._Category
      End Get
      Set(ByVal value As Global.System.String)
        Me._Category = value
      End Set
    End Property

    Public Property Source_view() As String
      Get
        Return Me._Source_view
      End Get
      Set(ByVal value As Global.System.String)
        Me._Source_view = value
      End Set
    End Property

    Public Property Owner() As String
      Get
        Return Me._Owner
      End Get
      Set(ByVal value As Global.System.String)
        Me._Owner = value
      End Set
    End Property

    Public Property OwnerID() As System.Guid
      Get
        Return Me._OwnerID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._OwnerID = value
      End Set
    End Property

    Public Property Others_can_modify() As Boolean
      Get
        Return Me._Others_can_modify
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._Others_can_modify = value
      End Set
    End Property

    ''' <summary>
    ''' Exposes the Nullable type directly, so callers must check HasValue before reading Value.
    ''' </summary>
    Public Property Date_added() As System.Nullable(Of DateTime)
      Get
        Return Me._Date_added
      End Get
      Set(ByVal value As Global.System.Nullable(Of DateTime))
        Me._Date_added = value
      End Set
    End Property

    Public Property Added_by_user() As String
      Get
        Return Me._Added_by_user
      End Get
      Set(ByVal value As Global.System.String)
        Me._Added_by_user = value
      End Set
    End Property

    Public Property IsBrowsable() As Boolean
      Get
        Return Me._IsBrowsable
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._IsBrowsable = value
      End Set
    End Property

    Public Property Site() As String
      Get
        Return Me._Site
      End Get
      Set(ByVal value As Global.System.String)
        Me._Site = value
      End Set
    End Property

    Public Property ISQUERY() As Boolean
      Get
        Return Me._ISQUERY
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._ISQUERY = value
      End Set
    End Property

    ''' <summary>
    ''' Holds the Guid from position 16. ISQUERY at position 15 is stored separately, and nothing
    ''' here ties the two together.
    ''' </summary>
    Public Property PARENTFOLDERID() As System.Guid
      Get
        Return Me._PARENTFOLDERID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._PARENTFOLDERID = value
      End Set
    End Property

    Public Property IMAGEKEY() As String
      Get
        Return Me._IMAGEKEY
      End Get
      Set(ByVal value As Global.System.String)
        Me._IMAGEKEY = value
      End Set
    End Property

    ''' <summary>
    ''' Setting this leaves DISPLAYORDERNOTSET unchanged, so the two can disagree after edits.
    ''' </summary>
    Public Property DISPLAYORDER() As Int32
      Get
        Return Me._DISPLAYORDER
      End Get
      Set(ByVal value As Global.System.Int32)
        Me._DISPLAYORDER = value
      End Set
    End Property

    Public Property DISPLAYORDERNOTSET() As Boolean
      Get
        Return Me._DISPLAYORDERNOTSET
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._DISPLAYORDERNOTSET = value
      End Set
    End Property

    Public Property MOBILIZE() As Boolean
      Get
        Return Me._MOBILIZE
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._MOBILIZE = value
      End Set
    End Property

    Public Property USERCANEDIT() As Boolean
      Get
        Return Me._USERCANEDIT
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._USERCANEDIT = value
      End Set
    End Property

  End Class

End Namespace
