' Holds one row of the prospect plans data list as typed values. The data list's CreateListRow
' receives each row's string array from DataListServices.GetListRows through the row factory
' delegate and passes it to the Friend constructor here. That constructor first checks the column
' count, then copies each position into a field, converting the identifier and the two dates
' through DataListUtility. After loading, the public properties read and write the fields directly
' with no checks, so a caller may overwrite any value.
#Region "Imports statements"

Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.TopLevel

    ''' <summary>
    ''' A data object that represents a row from the
    ''' ConstituentProfileDashboardGroupProspectPlansDatalist data list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardGroupProspectPlansDatalistRow

        ''' <summary>
        ''' This field is a non-nullable Guid, so unlike the date fields it can never be Nothing; a
        ''' row built with the parameterless constructor holds the Guid default value here.
        ''' </summary>
        Private _PROSPECTID As System.Guid
        Private _PROSPECTNAME As System.String
        Private _PROSPECTPLANTYPE As System.String
        Private _PROSPECTPLANNAME As System.String
        Private _SITENAME As System.String
        Private _PRIMARYMANAGERNAME As System.String
        Private _CURRENTSTAGE As System.String
        ''' <summary>
        ''' The two date fields are nullable, so a row can carry no date at all, which the
        ''' non-nullable Guid above cannot express.
        ''' </summary>
        Private _LASTDATE As System.Nullable(Of System.DateTime)
        Private _NEXTDATE As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        Public Sub New()
            ' Every field keeps its default: the strings and both dates are Nothing, so code
            ' reading a row built this way must handle those.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the
        ''' ConstituentProfileDashboardGroupProspectPlansDatalistRow class and
        ''' populates it with data.
        ''' </summary>
        ''' <param name="dataListRowValues">
        ''' An array of string values that will be used to initialize the
        ''' row with data.
        ''' </param>
        Friend Sub New(dataListRowValues As String())

            MyBase.New()

            ' The check runs before any index is read, so it sees the raw array; the owning data
            ' list's spec id is passed along with the expected count.
            DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentProfileDashboardGroupProspectPlansDatalist.SpecId)

            ' Values are taken by position. Index 0 is the identifier, 1 to 6 are the text columns
            ' in field order, and 7 and 8 are the two dates; for example, dataListRowValues(3)
            ' lands in PROSPECTPLANNAME. If the output columns were reordered, text would move
            ' between fields with no error from these string assignments.
            _PROSPECTID = DirectCast ( DataListUtility.DataListStringValueToGuid( dataListRowValues(0)) , System.Guid)
            ' A DirectCast from String to String performs no conversion, so the raw text,
            ' including Nothing, is stored as is.
            _PROSPECTNAME = DirectCast ( dataListRowValues(1) , System.String)
            _PROSPECTPLANTYPE = DirectCast ( dataListRowValues(2) , System.String)
            _PROSPECTPLANNAME = DirectCast ( dataListRowValues(3) , System.String)
            _SITENAME = DirectCast ( dataListRowValues(4) , System.String)
            _PRIMARYMANAGERNAME = DirectCast ( dataListRowValues(5) , System.String)
            _CURRENTSTAGE = DirectCast ( dataListRowValues(6) , System.String)
            ' Both dates pass through DataListUtility.DataListStringValueToDate. DirectCast does
            ' not parse anything; it only fixes the helper's result to the nullable type.
            _LASTDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(7)) , System.Nullable(Of System.DateTime))
            _NEXTDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(8)) , System.Nullable(Of System.DateTime))

        End Sub  'New

        ''' <summary>
        ''' PROSPECTID Property
        ''' </summary>
        Public Property PROSPECTID() As System.Guid
            Get
                Return _PROSPECTID
            End Get
            Set(value As System.Guid)
                ' The setter stores the value with no validation, so a loaded identifier can be
                ' replaced freely.
                _PROSPECTID = value
            End Set
        End Property


        ''' <summary>
        ''' PROSPECTNAME Property
        ''' </summary>
        Public Property PROSPECTNAME() As System.String
            Get
                Return _PROSPECTNAME
            End Get
            Set(value As System.String)
                _PROSPECTNAME = value
            End Set
        End Property


        ''' <summary>
        ''' PROSPECTPLANTYPE Property
        ''' </summary>
        Public Property PROSPECTPLANTYPE() As System.String
            Get
                Return _PROSPECTPLANTYPE
            End Get
            Set(value As System.String)
                _PROSPECTPLANTYPE = value
            End Set
        End Property


        ''' <summary>
        ''' PROSPECTPLANNAME Property
        ''' </summary>
        Public Property PROSPECTPLANNAME() As System.String
            Get
                Return _PROSPECTPLANNAME
            End Get
            Set(value As System.String)
                _PROSPECTPLANNAME = value
            End Set
        End Property


        ''' <summary>
        ''' SITENAME Property
        ''' </summary>
        Public Property SITENAME() As System.String
            Get
                Return _SITENAME
            End Get
            Set(value As System.String)
                _SITENAME = value
            End Set
        End Property


        ''' <summary>
        ''' PRIMARYMANAGERNAME Property
        ''' </summary>
        Public Property PRIMARYMANAGERNAME() As System.String
            Get
                Return _PRIMARYMANAGERNAME
            End Get
            Set(value As System.String)
                _PRIMARYMANAGERNAME = value
            End Set
        End Property


        ''' <summary>
        ''' CURRENTSTAGE Property
        ''' </summary>
        Public Property CURRENTSTAGE() As System.String
            Get
                Return _CURRENTSTAGE
            End Get
            Set(value As System.String)
                _CURRENTSTAGE = value
            End Set
        End Property


        ''' <summary>
        ''' LASTDATE Property
        ''' </summary>
        Public Property LASTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _LASTDATE
            End Get
            Set(value As System.Nullable(Of System.DateTime))
                _LASTDATE = value
            End Set
        End Property


        ''' <summary>
        ''' NEXTDATE Property
        ''' </summary>
        Public Property NEXTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _NEXTDATE
            End Get
            Set(value As System.Nullable(Of System.DateTime))
                _NEXTDATE = value
            End Set
        End Property


    End Class

End Namespace
