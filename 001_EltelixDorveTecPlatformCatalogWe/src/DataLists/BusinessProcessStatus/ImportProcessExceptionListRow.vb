#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.BusinessProcessStatus

	''' <summary>
	''' The row holds one String and two Integer values, all serializable.
	''' </summary>
	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ImportProcessExceptionListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="ImportProcessExceptionListRow"/>.
		''' </summary>
		Public Sub New()

			' Leaves the message as Nothing and both numbers at 0 until they are set.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="ImportProcessExceptionListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The column check precedes every read from the array, so it always runs before any
			' conversion is attempted.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ImportProcessExceptionList.SpecId)

			' Column 0 is the message text and is kept unconverted. Columns 1 and 2 become Integer
			' values.
			Me._Exception = dataListRowValues(0)
			Me._ROWNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
			Me._EXCEPTIONROWNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(2))

		End Sub

		#End Region

		#Region " Public Properties "

		Private _Exception As String
		''' <summary>
		''' The brackets escape the identifier; callers still write row.Exception.
		''' </summary>
		Public Property [Exception]() As String
			Get
				Return _Exception
			End Get
			Set(ByVal value As String)
				_Exception = value
			End Set
		End Property

		Private _ROWNUMBER As Integer
		Public Property ROWNUMBER() As Integer
			Get
				Return _ROWNUMBER
			End Get
			Set(ByVal value As Integer)
				_ROWNUMBER = value
			End Set
		End Property

		Private _EXCEPTIONROWNUMBER As Integer
		Public Property EXCEPTIONROWNUMBER() As Integer
			Get
				Return _EXCEPTIONROWNUMBER
			End Get
			Set(ByVal value As Integer)
				_EXCEPTIONROWNUMBER = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
