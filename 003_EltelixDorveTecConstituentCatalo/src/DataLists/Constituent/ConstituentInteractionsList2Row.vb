Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    ''' <summary>
    ''' One row of ConstituentInteractionsList2. Its first 14 columns match
    ''' ConstituentInteractionsListRow in name, type and position, and six more follow.
    ''' </summary>
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionsList2Row
        ''' <summary>
        ''' ID is a Guid value type, so a row built with the parameterless constructor holds
        ''' Guid.Empty here until it is set.
        ''' </summary>
        Private _ID As Guid
        ''' <summary>
        ''' DATE is Nullable(Of Date), so a row can carry no date at all, and readers must check
        ''' HasValue before using Value.
        ''' </summary>
        Private _DATE As Nullable(Of Date)
        ''' <summary>
        ''' STATUS and the other String fields take the datalist text exactly as returned, with no
        ''' trimming or conversion.
        ''' </summary>
        Private _STATUS As String
        Private _OWNER As String
        ''' <summary>
        ''' OWNERID is filled from its own column at index 4, apart from the OWNER text at index 3,
        ''' so the name and the identifier can be read separately.
        ''' </summary>
        Private _OWNERID As Guid
        Private _OBJECTIVE As String
        Private _TYPE As String
        ''' <summary>
        ''' The Boolean fields are filled only through DataListUtility.DataListStringValueToBool in
        ''' the array constructor, and they default to False otherwise.
        ''' </summary>
        Private _HASDOCUMENTATION As Boolean
        Private _ISMOVE As Boolean
        Private _EVENT As String
        Private _HASRESPONSES As Boolean
        Private _CATEGORY As String
        Private _SUBCATEGORY As String
        ''' <summary>
        ''' VIEWFORMID, at index 13, is the last of the columns shared with
        ''' ConstituentInteractionsListRow.
        ''' </summary>
        Private _VIEWFORMID As Guid
        ''' <summary>
        ''' SITES, at index 14, is the first column beyond the shared ones; the fields from here
        ''' down are declared in the same order as their column indices, 14 to 19.
        ''' </summary>
        Private _SITES As String
        ''' <summary>
        ''' Start and end times are HourMinute values, held apart from the DATE column.
        ''' </summary>
        Private _STARTTIME As HourMinute
        Private _ENDTIME As HourMinute
        ''' <summary>
        ''' TIMEZONE is plain text kept beside the two HourMinute fields; nothing in this class
        ''' combines it with STARTTIME or ENDTIME.
        ''' </summary>
        Private _TIMEZONE As String
        Private _ISSTEWARDSHIPSTEP As Boolean
        Private _ISINDIVIDUALSTEP As Boolean

#Region "Properties"
        ''' <summary>
        ''' Each property is a plain get and set over its backing field with no checks, so callers
        ''' can assign any value, including Guid.Empty or Nothing.
        ''' </summary>
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property
        ''' <summary>
        ''' The name is bracketed because Date is a Visual Basic keyword; the brackets let it serve
        ''' as a property name.
        ''' </summary>
        Public Property [DATE]() As Nullable(Of Date)
            Get
                Return _DATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATE = value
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
        Public Property OWNER() As String
            Get
                Return _OWNER
            End Get
            Set(ByVal value As String)
                _OWNER = value
            End Set
        End Property
        Public Property OWNERID() As Guid
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As Guid)
                _OWNERID = value
            End Set
        End Property
        Public Property OBJECTIVE() As String
            Get
                Return _OBJECTIVE
            End Get
            Set(ByVal value As String)
                _OBJECTIVE = value
            End Set
        End Property
        Public Property TYPE() As String
            Get
                Return _TYPE
            End Get
            Set(ByVal value As String)
                _TYPE = value
            End Set
        End Property
        Public Property HASDOCUMENTATION() As Boolean
            Get
                Return _HASDOCUMENTATION
            End Get
            Set(ByVal value As Boolean)
                _HASDOCUMENTATION = value
            End Set
        End Property
        Public Property ISMOVE() As Boolean
            Get
                Return _ISMOVE
            End Get
            Set(ByVal value As Boolean)
                _ISMOVE = value
            End Set
        End Property
        ''' <summary>
        ''' EVENT is bracketed for the same reason as DATE, since Event is a Visual Basic keyword.
        ''' </summary>
        Public Property [EVENT]() As String
            Get
                Return _EVENT
            End Get
            Set(ByVal value As String)
                _EVENT = value
            End Set
        End Property
        Public Property HASRESPONSES() As Boolean
            Get
                Return _HASRESPONSES
            End Get
            Set(ByVal value As Boolean)
                _HASRESPONSES = value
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
        Public Property SUBCATEGORY() As String
            Get
                Return _SUBCATEGORY
            End Get
            Set(ByVal value As String)
                _SUBCATEGORY = value
            End Set
        End Property
        Public Property VIEWFORMID() As Guid
            Get
                Return _VIEWFORMID
            End Get
            Set(ByVal value As Guid)
                _VIEWFORMID = value
            End Set
        End Property
        Public Property SITES() As String
            Get
                Return _SITES
            End Get
            Set(ByVal value As String)
                _SITES = value
            End Set
        End Property
        ''' <summary>
        ''' STARTTIME and ENDTIME are typed as HourMinute, and the array constructor converts them
        ''' through the matching DataListUtility method.
        ''' </summary>
        Public Property STARTTIME() As HourMinute
            Get
                Return _STARTTIME
            End Get
            Set(ByVal value As HourMinute)
                _STARTTIME = value
            End Set
        End Property
        Public Property ENDTIME() As HourMinute
            Get
                Return _ENDTIME
            End Get
            Set(ByVal value As HourMinute)
                _ENDTIME = value
            End Set
        End Property
        Public Property TIMEZONE() As String
            Get
                Return _TIMEZONE
            End Get
            Set(ByVal value As String)
                _TIMEZONE = value
            End Set
        End Property
        Public Property ISSTEWARDSHIPSTEP() As Boolean
            Get
                Return _ISSTEWARDSHIPSTEP
            End Get
            Set(ByVal value As Boolean)
                _ISSTEWARDSHIPSTEP = value
            End Set
        End Property
        Public Property ISINDIVIDUALSTEP() As Boolean
            Get
                Return _ISINDIVIDUALSTEP
            End Get
            Set(ByVal value As Boolean)
                _ISINDIVIDUALSTEP = value
            End Set
        End Property
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Leaves every field at its default, including Nothing for both times and no value for
        ''' DATE.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Takes the raw string values by position. The index order must follow the datalist's
        ''' output column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' 19 is the highest index read below, so the array holds 20 values. Raise this number
            ' together with any column added at the end.
            DataListServices.ValidateDataListOutputColumnCount(19, dataListRowValues, ConstituentInteractionsList2.SpecId)

            ' Indices 0 to 13 are read exactly as in ConstituentInteractionsListRow.
            Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' The date column goes through DataListStringValueToDate, and the result is stored in
            ' the Nullable(Of Date) property.
            Me.DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
            ' Text columns are assigned straight from the array through the property setters, with
            ' no conversion.
            Me.STATUS = dataListRowValues(2)
            Me.OWNER = dataListRowValues(3)
            ' The owner identifier uses the same Guid conversion as ID at index 0 and VIEWFORMID
            ' at index 13.
            Me.OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
            Me.OBJECTIVE = dataListRowValues(5)
            Me.TYPE = dataListRowValues(6)
            ' Index 7 is the first of three Boolean columns among the shared fourteen; the others
            ' are at 8 and 10.
            Me.HASDOCUMENTATION = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
            Me.ISMOVE = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            ' No brackets are needed here, because a keyword used as a member name after a dot is
            ' read as that member.
            Me.EVENT = dataListRowValues(9)
            Me.HASRESPONSES = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
            Me.CATEGORY = dataListRowValues(11)
            Me.SUBCATEGORY = dataListRowValues(12)
            ' This Guid at index 13 closes the block of columns read as in
            ' ConstituentInteractionsListRow, and the columns that follow exist only in this row
            ' type.
            Me.VIEWFORMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
            ' SITES and TIMEZONE are kept as the raw strings returned.
            Me.SITES = dataListRowValues(14)
            ' Both times go through the same HourMinute conversion at indices 15 and 16.
            Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(15))
            ' ENDTIME at index 16 directly follows STARTTIME, so swapping the two column positions
            ' in the datalist would silently swap the two values.
            Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(16))
            ' TIMEZONE sits at index 17, between the times and the step flags, which is why SITES
            ' and TIMEZONE are not adjacent.
            Me.TIMEZONE = dataListRowValues(17)
            ' The two step flags are the last columns, at indices 18 and 19.
            Me.ISSTEWARDSHIPSTEP = DataListUtility.DataListStringValueToBool(dataListRowValues(18))
            ' Index 19 is the last value read, and values past it in the array are ignored, so a
            ' new column needs both a read here and a higher number in the count check above.
            Me.ISINDIVIDUALSTEP = DataListUtility.DataListStringValueToBool(dataListRowValues(19))
        End Sub
#End Region

    End Class
End Namespace
