' Reads the profile data list of a single constituent, with personal, contact-preference, audit
' and organization columns, and turns each raw string array into a typed row. As in the other
' lists, GetRows builds a request for the fixed spec Guid, applies the filter's values when a
' filter is given, and has GetListRows create rows through the private CreateListRow delegate. The
' row constructor reads the columns purely by index, so its order must match the server's column
' order exactly. Most columns stay as strings; only dates, counts and the organization flag are
' converted.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Shared members only; instances cannot be created.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardBioDatalist

        Private Sub New()
            '
            '  This class provides static methods only,
            '  so a private constructor prevents instance creation.
            '
        End Sub

        ''' <summary>
        ''' The same Guid is used for the request and for the row constructor's column check.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Gives GetListRows a way to call the Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(rowValues As String()) As ConstituentProfileDashboardBioDatalistRow
            Return New ConstituentProfileDashboardBioDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Use this to get a request that can be changed before it is passed to the request
        ''' overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' If the filter is Nothing, Parameters stays untouched; if the filter has neither property
        ''' set, Parameters is set to Nothing.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As ConstituentProfileDashboardBioDatalistFilterData) As ConstituentProfileDashboardBioDatalistRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Row creation happens inside GetListRows through the shared delegate.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardBioDatalistRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Read through SpecId in both the request and the column check.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("AA5ED3B0-B6A4-4805-89F3-4808A96C1A28")
        ''' <summary>
        ''' Created once and shared by every load.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As New Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardBioDatalistRow)(AddressOf CreateListRow)

    End Class

    ''' <summary>
    ''' With New(), every string is Nothing, AGE and both counts are zero, ISORGANIZATION is False
    ''' and both audit dates are Nothing.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardBioDatalistRow

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Columns are read at indexes 0 to 27, all after the column count check, so any change in
        ''' server column order shifts every later field.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(27, dataListRowValues, ConstituentProfileDashboardBioDatalist.SpecId)

            _NICKNAME = dataListRowValues(0)
            _MAIDENNAME = dataListRowValues(1)
            _GENDER = dataListRowValues(2)
            ' The birth and death dates become FuzzyDate values, not Date, so a partly known date
            ' is carried in whatever form FuzzyDate holds rather than forced into a full date.
            _BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(3))
            ' AGE comes from its own column as an integer; it is not worked out from BIRTHDATE
            ' here.
            _AGE = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
            ' DECEASED and the other yes/no style columns, such as the contact flags and
            ' ISINACTIVE, stay as raw strings and are not converted to Boolean.
            _DECEASED = dataListRowValues(5)
            _DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(6))
            ' Stored as the raw string from the server, with no formatting or masking in this
            ' class.
            _SSN = dataListRowValues(7)
            _LOOKUPID = dataListRowValues(8)
            _GIVESANONYMOUSLY = dataListRowValues(9)
            _DONOTMAIL = dataListRowValues(10)
            _DONOTEMAIL = dataListRowValues(11)
            _DONOTPHONE = dataListRowValues(12)
            _MARITALSTATUS = dataListRowValues(13)
            _ISINACTIVE = dataListRowValues(14)
            ' The audit columns pair a user string with a nullable Date: ADDEDBY with DATEADDED,
            ' and CHANGEDBY with DATECHANGED.
            _ADDEDBY = dataListRowValues(15)
            _DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(16))
            _CHANGEDBY = dataListRowValues(17)
            _DATECHANGED = DataListUtility.DataListStringValueToDate(dataListRowValues(18))
            _WEBADDRESS = dataListRowValues(19)
            ' ISORGANIZATION is the only column converted to Boolean, so it cannot hold "no value"
            ' the way the nullable dates can.
            _ISORGANIZATION = DataListUtility.DataListStringValueToBool(dataListRowValues(20))
            _INDUSTRY = dataListRowValues(21)
            ' Employee and subsidiary counts go through the integer converter.
            _NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(dataListRowValues(22))
            _NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(dataListRowValues(23))
            _PARENTCORP = dataListRowValues(24)
            _SPOUSENAME = dataListRowValues(25)
            ' The inactive reason code and details at indexes 26 and 27 are kept as strings.
            _INACTIVEREASONCODE = dataListRowValues(26)
            _INACTIVEDETAILS = dataListRowValues(27)
        End Sub

        ''' <summary>
        ''' Each property reads and writes its field directly, with no checks on format or range.
        ''' </summary>
        Public Property NICKNAME As [String]
            Get
                Return _NICKNAME
            End Get
            Set(value As [String])
                _NICKNAME = value
            End Set
        End Property

        Public Property MAIDENNAME As [String]
            Get
                Return _MAIDENNAME
            End Get
            Set(value As [String])
                _MAIDENNAME = value
            End Set
        End Property

        Public Property GENDER As [String]
            Get
                Return _GENDER
            End Get
            Set(value As [String])
                _GENDER = value
            End Set
        End Property

        ''' <summary>
        ''' FuzzyDate is used for this field and for DECEASEDDATE, while the audit dates use Date?.
        ''' </summary>
        Public Property BIRTHDATE As FuzzyDate
            Get
                Return _BIRTHDATE
            End Get
            Set(value As FuzzyDate)
                _BIRTHDATE = value
            End Set
        End Property

        Public Property AGE As Integer
            Get
                Return _AGE
            End Get
            Set(value As Integer)
                _AGE = value
            End Set
        End Property

        Public Property DECEASED As [String]
            Get
                Return _DECEASED
            End Get
            Set(value As [String])
                _DECEASED = value
            End Set
        End Property

        Public Property DECEASEDDATE As FuzzyDate
            Get
                Return _DECEASEDDATE
            End Get
            Set(value As FuzzyDate)
                _DECEASEDDATE = value
            End Set
        End Property

        Public Property SSN As [String]
            Get
                Return _SSN
            End Get
            Set(value As [String])
                _SSN = value
            End Set
        End Property

        Public Property LOOKUPID As [String]
            Get
                Return _LOOKUPID
            End Get
            Set(value As [String])
                _LOOKUPID = value
            End Set
        End Property

        Public Property GIVESANONYMOUSLY As [String]
            Get
                Return _GIVESANONYMOUSLY
            End Get
            Set(value As [String])
                _GIVESANONYMOUSLY = value
            End Set
        End Property

        Public Property DONOTMAIL As [String]
            Get
                Return _DONOTMAIL
            End Get
            Set(value As [String])
                _DONOTMAIL = value
            End Set
        End Property

        Public Property DONOTEMAIL As [String]
            Get
                Return _DONOTEMAIL
            End Get
            Set(value As [String])
                _DONOTEMAIL = value
            End Set
        End Property

        Public Property DONOTPHONE As [String]
            Get
                Return _DONOTPHONE
            End Get
            Set(value As [String])
                _DONOTPHONE = value
            End Set
        End Property

        Public Property MARITALSTATUS As [String]
            Get
                Return _MARITALSTATUS
            End Get
            Set(value As [String])
                _MARITALSTATUS = value
            End Set
        End Property

        Public Property ISINACTIVE As [String]
            Get
                Return _ISINACTIVE
            End Get
            Set(value As [String])
                _ISINACTIVE = value
            End Set
        End Property

        Public Property ADDEDBY As [String]
            Get
                Return _ADDEDBY
            End Get
            Set(value As [String])
                _ADDEDBY = value
            End Set
        End Property

        Public Property DATEADDED As Date?
            Get
                Return _DATEADDED
            End Get
            Set(value As Date?)
                _DATEADDED = value
            End Set
        End Property

        Public Property CHANGEDBY As [String]
            Get
                Return _CHANGEDBY
            End Get
            Set(value As [String])
                _CHANGEDBY = value
            End Set
        End Property

        Public Property DATECHANGED As Date?
            Get
                Return _DATECHANGED
            End Get
            Set(value As Date?)
                _DATECHANGED = value
            End Set
        End Property

        Public Property WEBADDRESS As [String]
            Get
                Return _WEBADDRESS
            End Get
            Set(value As [String])
                _WEBADDRESS = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Boolean, unlike the string flag properties in this class.
        ''' </summary>
        Public Property ISORGANIZATION As Boolean
            Get
                Return _ISORGANIZATION
            End Get
            Set(value As Boolean)
                _ISORGANIZATION = value
            End Set
        End Property

        Public Property INDUSTRY As [String]
            Get
                Return _INDUSTRY
            End Get
            Set(value As [String])
                _INDUSTRY = value
            End Set
        End Property

        Public Property NUMEMPLOYEES As Integer
            Get
                Return _NUMEMPLOYEES
            End Get
            Set(value As Integer)
                _NUMEMPLOYEES = value
            End Set
        End Property

        Public Property NUMSUBSIDIARIES As Integer
            Get
                Return _NUMSUBSIDIARIES
            End Get
            Set(value As Integer)
                _NUMSUBSIDIARIES = value
            End Set
        End Property

        Public Property PARENTCORP As [String]
            Get
                Return _PARENTCORP
            End Get
            Set(value As [String])
                _PARENTCORP = value
            End Set
        End Property

        Public Property SPOUSENAME As [String]
            Get
                Return _SPOUSENAME
            End Get
            Set(value As [String])
                _SPOUSENAME = value
            End Set
        End Property

        Public Property INACTIVEREASONCODE As [String]
            Get
                Return _INACTIVEREASONCODE
            End Get
            Set(value As [String])
                _INACTIVEREASONCODE = value
            End Set
        End Property

        Public Property INACTIVEDETAILS As [String]
            Get
                Return _INACTIVEDETAILS
            End Get
            Set(value As [String])
                _INACTIVEDETAILS = value
            End Set
        End Property

        ''' <summary>
        ''' Fields in column order, filled from server data only by the Friend constructor.
        ''' </summary>
        Private _NICKNAME As [String]
        Private _MAIDENNAME As [String]
        Private _GENDER As [String]
        Private _BIRTHDATE As FuzzyDate
        Private _AGE As Integer
        Private _DECEASED As [String]
        Private _DECEASEDDATE As FuzzyDate
        Private _SSN As [String]
        Private _LOOKUPID As [String]
        Private _GIVESANONYMOUSLY As [String]
        Private _DONOTMAIL As [String]
        Private _DONOTEMAIL As [String]
        Private _DONOTPHONE As [String]
        Private _MARITALSTATUS As [String]
        Private _ISINACTIVE As [String]
        Private _ADDEDBY As [String]
        Private _DATEADDED As Date?
        Private _CHANGEDBY As [String]
        Private _DATECHANGED As Date?
        Private _WEBADDRESS As [String]
        Private _ISORGANIZATION As Boolean
        Private _INDUSTRY As [String]
        Private _NUMEMPLOYEES As Integer
        Private _NUMSUBSIDIARIES As Integer
        Private _PARENTCORP As [String]
        Private _SPOUSENAME As [String]
        Private _INACTIVEREASONCODE As [String]
        Private _INACTIVEDETAILS As [String]

    End Class

    ''' <summary>
    ''' Nullable properties let an unset constituent or visibility value be left out of the request.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardBioDatalistFilterData

        ''' <summary>
        ''' Boxing gives Nothing for an unset Guid? or Boolean?, so with only CONSTITUENTID set,
        ''' SetValueIfNotNull receives Nothing for ISVISIBLE.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As New DataFormItem()
            Dim fieldValue As Object = Nothing

            fieldValue = Me.CONSTITUENTID
            filter.SetValueIfNotNull("CONSTITUENTID", fieldValue)

            fieldValue = Me.ISVISIBLE
            filter.SetValueIfNotNull("ISVISIBLE", fieldValue)

            ' An item with no stored values is returned as Nothing, and GetRows stores that
            ' Nothing in Parameters.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If

            Return filter
        End Function

        Public Property CONSTITUENTID As Guid?
        Public Property ISVISIBLE As Boolean?

    End Class

End Namespace
