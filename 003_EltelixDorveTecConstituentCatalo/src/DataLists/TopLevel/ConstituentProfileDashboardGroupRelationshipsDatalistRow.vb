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
    ''' ConstituentProfileDashboardGroupRelationshipsDatalist data list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardGroupRelationshipsDatalistRow

        ''' <summary>
        ''' Fields follow the column order of the service output: index 0 is NAME and index 3 is
        ''' ENDDATE.
        ''' </summary>
        Private _NAME As System.String
        Private _RELATIONSHIP As System.String
        Private _STARTDATE As System.Nullable(Of System.DateTime)
        Private _ENDDATE As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        Public Sub New()
            ' Leaves all four fields as Nothing.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the
        ''' ConstituentProfileDashboardGroupRelationshipsDatalistRow class and
        ''' populates it with data.
        ''' </summary>
        ''' <param name="dataListRowValues">
        ''' An array of string values that will be used to initialize the
        ''' row with data.
        ''' </param>
        Friend Sub New(dataListRowValues As String())

            MyBase.New()

            ' The number passed here matches the last index read below, which is 3. The array
            ' therefore needs four entries, or the read of dataListRowValues(3) throws
            ' IndexOutOfRangeException.
            DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileDashboardGroupRelationshipsDatalist.SpecId)

            ' Text columns are assigned as sent, so an entry that is Nothing stays Nothing.
            _NAME = DirectCast ( dataListRowValues(0) , System.String)
            _RELATIONSHIP = DirectCast ( dataListRowValues(1) , System.String)
            ' Nullable, so a relationship can have no start date or no end date.
            _STARTDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(2)) , System.Nullable(Of System.DateTime))
            _ENDDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(3)) , System.Nullable(Of System.DateTime))

        End Sub  'New

        ''' <summary>
        ''' NAME Property
        ''' </summary>
        Public Property NAME() As System.String
            Get
                Return _NAME
            End Get
            Set(value As System.String)
                ' Setters store any value without checks and affect only this client-side copy.
                _NAME = value
            End Set
        End Property


        ''' <summary>
        ''' RELATIONSHIP Property
        ''' </summary>
        Public Property RELATIONSHIP() As System.String
            Get
                Return _RELATIONSHIP
            End Get
            Set(value As System.String)
                _RELATIONSHIP = value
            End Set
        End Property


        ''' <summary>
        ''' STARTDATE Property
        ''' </summary>
        Public Property STARTDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _STARTDATE
            End Get
            Set(value As System.Nullable(Of System.DateTime))
                _STARTDATE = value
            End Set
        End Property


        ''' <summary>
        ''' ENDDATE Property
        ''' </summary>
        Public Property ENDDATE() As System.Nullable(Of System.DateTime)
            Get
                Return _ENDDATE
            End Get
            Set(value As System.Nullable(Of System.DateTime))
                _ENDDATE = value
            End Set
        End Property


    End Class

End Namespace
