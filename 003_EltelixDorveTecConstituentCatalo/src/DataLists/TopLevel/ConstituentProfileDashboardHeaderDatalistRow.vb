' Holds one row of the profile dashboard header data list as typed values. The header data list's
' CreateListRow hands each row's string array to the Friend constructor, which checks the column
' count and then reads the values by position. Six text columns are copied as they are, two are
' converted to Booleans through DataListUtility, and the last is kept as text. The public
' properties then get and set the fields with no checks.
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
    ''' ConstituentProfileDashboardHeaderDatalist data list.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Serializable()> _
    Public NotInheritable Class ConstituentProfileDashboardHeaderDatalistRow

        Private _NAME As System.String
        Private _ADDRESS As System.String
        Private _NUMBER As System.String
        Private _EMAILADDRESS As System.String
        Private _GROUPDESCRIPTION As System.String
        Private _GROUPTYPENAME As System.String
        ''' <summary>
        ''' This is a plain Boolean, not nullable, so a row built with the parameterless constructor
        ''' reports False here and cannot tell an unset flag from a false one.
        ''' </summary>
        Private _GROUPCANBEDONOR As System.Boolean
        Private _GROUPINCLUDEMEMBERGIVING As System.Boolean
        ''' <summary>
        ''' This field is kept as a String and never converted, unlike the two Boolean flags above,
        ''' so any meaning of its text is left to the caller.
        ''' </summary>
        Private _GROUPISDISSOLVED As System.String

        ''' <summary>
        ''' The default constructor for this class.
        ''' </summary>
        Public Sub New()
            ' The strings stay Nothing and both Boolean flags stay False.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the
        ''' ConstituentProfileDashboardHeaderDatalistRow class and populates
        ''' it with data.
        ''' </summary>
        ''' <param name="dataListRowValues">
        ''' An array of string values that will be used to initialize the
        ''' row with data.
        ''' </param>
        Friend Sub New(dataListRowValues As String())

            MyBase.New()

            ' The check is called before any index is read, with the header data list's spec id
            ' passed alongside the expected count.
            DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentProfileDashboardHeaderDatalist.SpecId)

            ' Positions map in field order: 0 (NAME) through 5 (GROUPTYPENAME) are text, 6 and 7
            ' are the flags, and 8 is GROUPISDISSOLVED; for example, dataListRowValues(7) becomes
            ' GROUPINCLUDEMEMBERGIVING.
            _NAME = DirectCast ( dataListRowValues(0) , System.String)
            _ADDRESS = DirectCast ( dataListRowValues(1) , System.String)
            _NUMBER = DirectCast ( dataListRowValues(2) , System.String)
            _EMAILADDRESS = DirectCast ( dataListRowValues(3) , System.String)
            _GROUPDESCRIPTION = DirectCast ( dataListRowValues(4) , System.String)
            _GROUPTYPENAME = DirectCast ( dataListRowValues(5) , System.String)
            ' DataListStringValueToBool turns the column's text into a Boolean; DirectCast does
            ' not parse again, it only fixes the type of the helper's result.
            _GROUPCANBEDONOR = DirectCast ( DataListUtility.DataListStringValueToBool( dataListRowValues(6)) , System.Boolean)
            _GROUPINCLUDEMEMBERGIVING = DirectCast ( DataListUtility.DataListStringValueToBool( dataListRowValues(7)) , System.Boolean)
            ' This value is read straight from the array like the first six columns, without the
            ' Boolean helper.
            _GROUPISDISSOLVED = DirectCast ( dataListRowValues(8) , System.String)

        End Sub  'New

        ''' <summary>
        ''' NAME Property
        ''' </summary>
        Public Property NAME() As System.String
            Get
                Return _NAME
            End Get
            Set(value As System.String)
                _NAME = value
            End Set
        End Property


        ''' <summary>
        ''' ADDRESS Property
        ''' </summary>
        Public Property ADDRESS() As System.String
            Get
                Return _ADDRESS
            End Get
            Set(value As System.String)
                _ADDRESS = value
            End Set
        End Property


        ''' <summary>
        ''' NUMBER Property
        ''' </summary>
        Public Property NUMBER() As System.String
            Get
                Return _NUMBER
            End Get
            Set(value As System.String)
                _NUMBER = value
            End Set
        End Property


        ''' <summary>
        ''' EMAILADDRESS Property
        ''' </summary>
        Public Property EMAILADDRESS() As System.String
            Get
                Return _EMAILADDRESS
            End Get
            Set(value As System.String)
                _EMAILADDRESS = value
            End Set
        End Property


        ''' <summary>
        ''' GROUPDESCRIPTION Property
        ''' </summary>
        Public Property GROUPDESCRIPTION() As System.String
            Get
                Return _GROUPDESCRIPTION
            End Get
            Set(value As System.String)
                _GROUPDESCRIPTION = value
            End Set
        End Property


        ''' <summary>
        ''' GROUPTYPENAME Property
        ''' </summary>
        Public Property GROUPTYPENAME() As System.String
            Get
                Return _GROUPTYPENAME
            End Get
            Set(value As System.String)
                _GROUPTYPENAME = value
            End Set
        End Property


        ''' <summary>
        ''' GROUPCANBEDONOR Property
        ''' </summary>
        Public Property GROUPCANBEDONOR() As System.Boolean
            Get
                ' The getter returns the stored flag; False means either the column converted to
                ' False or the row came from the parameterless constructor.
                Return _GROUPCANBEDONOR
            End Get
            Set(value As System.Boolean)
                _GROUPCANBEDONOR = value
            End Set
        End Property


        ''' <summary>
        ''' GROUPINCLUDEMEMBERGIVING Property
        ''' </summary>
        Public Property GROUPINCLUDEMEMBERGIVING() As System.Boolean
            Get
                Return _GROUPINCLUDEMEMBERGIVING
            End Get
            Set(value As System.Boolean)
                _GROUPINCLUDEMEMBERGIVING = value
            End Set
        End Property


        ''' <summary>
        ''' GROUPISDISSOLVED Property
        ''' </summary>
        Public Property GROUPISDISSOLVED() As System.String
            Get
                Return _GROUPISDISSOLVED
            End Get
            Set(value As System.String)
                ' The setter accepts any text, including Nothing, because this field is not tied
                ' to a Boolean conversion.
                _GROUPISDISSOLVED = value
            End Set
        End Property


    End Class

End Namespace
