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
    ''' ConstituentProfileDashboardIndividualRelationshipsDatalist data
    ''' list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardIndividualRelationshipsDatalistRow

        ''' <summary>
        ''' Fields follow the column order of the service output: index 0 is NAME and index 4 is
        ''' ISSPOUSE.
        ''' </summary>
        Private _NAME As System.String
        Private _RELATIONSHIP As System.String
        Private _STARTDATE As System.Nullable(Of System.DateTime)
        Private _ENDDATE As System.Nullable(Of System.DateTime)
        ''' <summary>
        ''' Plain Boolean, so a new row built with the parameterless constructor reads False here.
        ''' </summary>
        Private _ISSPOUSE As System.Boolean

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the
        ''' ConstituentProfileDashboardIndividualRelationshipsDatalistRow
        ''' class and populates it with data.
        ''' </summary>
        ''' <param name="dataListRowValues">
        ''' An array of string values that will be used to initialize the
        ''' row with data.
        ''' </param>
        Friend Sub New(dataListRowValues As String())

            MyBase.New()

            ' The number passed here matches the last index read below, which is 4. The array
            ' therefore needs five entries, or the read of dataListRowValues(4) throws
            ' IndexOutOfRangeException. When a column is added, the number and the last index
            ' change together.
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardIndividualRelationshipsDatalist.SpecId)

            _NAME = DirectCast ( dataListRowValues(0) , System.String)
            _RELATIONSHIP = DirectCast ( dataListRowValues(1) , System.String)
            ' Nullable, so a relationship can have no start date or no end date.
            _STARTDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(2)) , System.Nullable(Of System.DateTime))
            _ENDDATE = DirectCast ( DataListUtility.DataListStringValueToDate( dataListRowValues(3)) , System.Nullable(Of System.DateTime))
            ' The result is cast to a non-nullable Boolean, so ISSPOUSE always holds True or False
            ' after construction.
            _ISSPOUSE = DirectCast ( DataListUtility.DataListStringValueToBool( dataListRowValues(4)) , System.Boolean)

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


        ''' <summary>
        ''' ISSPOUSE Property
        ''' </summary>
        Public Property ISSPOUSE() As System.Boolean
            Get
                Return _ISSPOUSE
            End Get
            Set(value As System.Boolean)
                _ISSPOUSE = value
            End Set
        End Property


    End Class

End Namespace
