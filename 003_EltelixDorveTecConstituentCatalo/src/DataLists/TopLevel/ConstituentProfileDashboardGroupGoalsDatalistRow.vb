' Holds one goal row of the group goals data list. The row is built by
' ConstituentProfileDashboardGroupGoalsDatalist.CreateListRow when GetRows hands its factory
' delegate to DataListServices.GetListRows. The Friend constructor checks the raw string array
' against that list's SpecId. It then copies the text columns as they are and converts the
' amounts, dates and fundraising flag with DataListUtility. Properties are plain field access with
' no checks.
#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Represents a single row in the <see cref="ConstituentProfileDashboardGroupGoalsDatalist"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupGoalsDatalistRow

	#Region " Declarations "

	''' <summary>
	''' Field order follows the array positions read in the constructor, from UNIT at index 0
	''' through NAME at index 7.
	''' </summary>
	Private _UNIT As String
	Private _GOAL As Decimal
	Private _PROGRESS As Decimal
	Private _STARTDATE As Nullable(Of DateTime)
	''' <summary>
	''' Backs the property written as [DATE], which is bracketed because Date is a Visual Basic
	''' keyword.
	''' </summary>
	Private _DATE As Nullable(Of DateTime)
	''' <summary>
	''' This is a non-nullable Boolean, so a row always reports True or False, never an absent
	''' value.
	''' </summary>
	Private _ISFUNDRAISINGGOAL As Boolean
	Private _DESCRIPTION As String
	Private _NAME As String

	#End Region


	#Region " Properties "

	''' <summary>
	''' MetaUnit
	''' </summary>
	Public Property UNIT As String
		Get
			Return _UNIT
		End Get
		Set(ByVal value As String)
			_UNIT = value
		End Set
	End Property

	''' <summary>
	''' MetaGoal
	''' </summary>
	Public Property GOAL As Decimal
		Get
			Return _GOAL
		End Get
		Set(ByVal value As Decimal)
			_GOAL = value
		End Set
	End Property

	''' <summary>
	''' MetaProgress
	''' </summary>
	Public Property PROGRESS As Decimal
		Get
			Return _PROGRESS
		End Get
		Set(ByVal value As Decimal)
			_PROGRESS = value
		End Set
	End Property

	''' <summary>
	''' MetaStartDate
	''' </summary>
	Public Property STARTDATE As Nullable(Of DateTime)
		Get
			Return _STARTDATE
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_STARTDATE = value
		End Set
	End Property

	''' <summary>
	''' MetaDate
	''' </summary>
	Public Property [DATE] As Nullable(Of DateTime)
		Get
			Return _DATE
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_DATE = value
		End Set
	End Property

	''' <summary>
	''' MetaIsFundraisingGoal
	''' </summary>
	Public Property ISFUNDRAISINGGOAL As Boolean
		Get
			Return _ISFUNDRAISINGGOAL
		End Get
		Set(ByVal value As Boolean)
			_ISFUNDRAISINGGOAL = value
		End Set
	End Property

	''' <summary>
	''' MetaDescription
	''' </summary>
	Public Property DESCRIPTION As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	''' <summary>
	''' MetaName
	''' </summary>
	Public Property NAME As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	#End Region

	#Region " Constructors "

	''' <summary>
	''' Default Constructor
	''' </summary>
	Public Sub New
	End Sub

	''' <summary>Only to be called by the Web Service proxies</summary>
	Friend Sub New(dataListRowValues() As String)
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentProfileDashboardGroupGoalsDatalist.SpecId)
		' Text columns 0, 6 and 7 are stored without conversion, keeping whatever string the array
		' held, including an empty string or Nothing.
		_UNIT = dataListRowValues(0)
		_GOAL = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
		_PROGRESS = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
		_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
		_DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
		' Position 5 is the only column sent through the Boolean converter, so moving it would
		' feed another column's text to that converter.
		_ISFUNDRAISINGGOAL = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
		_DESCRIPTION = dataListRowValues(6)
		' Index 7 is the last read, so the array needs at least eight elements.
		_NAME = dataListRowValues(7)
	End Sub

	#End Region

End Class

End Namespace
