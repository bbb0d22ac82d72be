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
    ''' ConstituentProfileDashboardInteractionsDatalist data list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardInteractionsDatalistRow

        ''' <summary>
        ''' Fields follow the column order of the service output: index 0 is DATE and index 4 is
        ''' TYPE. The DATE and TYPE properties are written in brackets because both names are Visual
        ''' Basic keywords.
        ''' </summary>
        Private _DATE As System.Nullable(Of System.DateTime)
        Private _STATUS As System.String
        Private _OWNER As System.String
        Private _OBJECTIVE As System.String
        Private _TYPE As System.String

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        Public Sub New()
            ' Leaves the date and all four strings as Nothing.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the
        ''' ConstituentProfileDashboardInteractionsDatalistRow class and
        ''' populates it with data.
        ''' </summary>
        ''' <param name="dataListRowValues">
        ''' An array of string values that will be used to initialize the
        ''' row with data.
        ''' </param>
        Friend Sub New(dataListRowValues As String())

            MyBase.New()

            ' The number passed here matches the last index read below, which is 4. The array
            ' therefore needs five entries, or the read of dataListRowValues(4) throws
            ' IndexOutOfRangeException.
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardInteractionsDatalist.SpecId)

            ' Only column 0 is converted. The result is Nullable, so an interaction can carry no
            ' date.
            _DATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(0)) , System.Nullable(Of System.DateTime))
            ' Text columns are assigned as sent, so an entry that is Nothing stays Nothing.
            _STATUS = DirectCast ( dataListRowValues(1) , System.String)
            _OWNER = DirectCast ( dataListRowValues(2) , System.String)
            _OBJECTIVE = DirectCast ( dataListRowValues(3) , System.String)
            _TYPE = DirectCast ( dataListRowValues(4) , System.String)

        End Sub  'New

        ''' <summary>
        ''' DATE Property
        ''' </summary>
        Public Property [DATE]() As System.Nullable(Of System.DateTime)
            Get
                Return _DATE
            End Get
            Set(value As System.Nullable(Of System.DateTime))
                ' Setters store any value without checks and affect only this client-side copy.
                _DATE = value
            End Set
        End Property


        ''' <summary>
        ''' STATUS Property
        ''' </summary>
        Public Property STATUS() As System.String
            Get
                Return _STATUS
            End Get
            Set(value As System.String)
                _STATUS = value
            End Set
        End Property


        ''' <summary>
        ''' OWNER Property
        ''' </summary>
        Public Property OWNER() As System.String
            Get
                Return _OWNER
            End Get
            Set(value As System.String)
                _OWNER = value
            End Set
        End Property


        ''' <summary>
        ''' OBJECTIVE Property
        ''' </summary>
        Public Property OBJECTIVE() As System.String
            Get
                Return _OBJECTIVE
            End Get
            Set(value As System.String)
                _OBJECTIVE = value
            End Set
        End Property


        ''' <summary>
        ''' TYPE Property
        ''' </summary>
        Public Property [TYPE]() As System.String
            Get
                Return _TYPE
            End Get
            Set(value As System.String)
                _TYPE = value
            End Set
        End Property


    End Class

End Namespace
