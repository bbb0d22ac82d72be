' Holds one row of the queue process output data list: a step number, two names, a completion
' message, and a start and end date. QueueProcessOutputDataList hands DataListServices.GetListRows
' a factory that calls the Friend constructor with a row's raw strings, and the constructor
' converts them by position into the fields. The dates are Nullable(Of DateTime), so a row can
' carry no start date or no end date.
#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.BusinessProcessStatus

	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class QueueProcessOutputDataListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="QueueProcessOutputDataListRow"/>.
		''' </summary>
		Public Sub New()

			' The fields keep their defaults: STEPNUMBER is 0, the strings are Nothing and both
			' dates have HasValue set to False.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="QueueProcessOutputDataListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The check is given QueueProcessOutputDataList.SpecId and runs before any value is
			' indexed.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, QueueProcessOutputDataList.SpecId)

			' Index 0 must hold the step number as text, and indices 4 and 5 must hold the dates.
			' If a server column moved, its values would land in the wrong fields.
			Me._STEPNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
			Me._PARAMETERSETNAME = dataListRowValues(1)
			Me._BUSINESSPROCESSNAME = dataListRowValues(2)
			Me._COMPLETIONMESSAGE = dataListRowValues(3)
			Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
			Me._ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))

		End Sub

		#End Region

		#Region " Public Properties "

		Private _STEPNUMBER As Integer
		Public Property STEPNUMBER() As Integer
			Get
				Return _STEPNUMBER
			End Get
			Set(ByVal value As Integer)
				_STEPNUMBER = value
			End Set
		End Property

		Private _PARAMETERSETNAME As String
		Public Property PARAMETERSETNAME() As String
			Get
				Return _PARAMETERSETNAME
			End Get
			Set(ByVal value As String)
				_PARAMETERSETNAME = value
			End Set
		End Property

		Private _BUSINESSPROCESSNAME As String
		Public Property BUSINESSPROCESSNAME() As String
			Get
				Return _BUSINESSPROCESSNAME
			End Get
			Set(ByVal value As String)
				_BUSINESSPROCESSNAME = value
			End Set
		End Property

		Private _COMPLETIONMESSAGE As String
		Public Property COMPLETIONMESSAGE() As String
			Get
				Return _COMPLETIONMESSAGE
			End Get
			Set(ByVal value As String)
				_COMPLETIONMESSAGE = value
			End Set
		End Property

		''' <summary>
		''' Check HasValue before reading Value, because reading Value from an empty Nullable throws
		''' InvalidOperationException.
		''' </summary>
		Private _STARTDATE As System.Nullable(Of DateTime)
		Public Property STARTDATE() As System.Nullable(Of DateTime)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of DateTime))
				_STARTDATE = value
			End Set
		End Property

		Private _ENDDATE As System.Nullable(Of DateTime)
		Public Property ENDDATE() As System.Nullable(Of DateTime)
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of DateTime))
				_ENDDATE = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
