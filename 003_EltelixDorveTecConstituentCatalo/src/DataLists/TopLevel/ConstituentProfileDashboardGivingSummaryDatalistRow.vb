' Holds one row of the constituent giving summary data list as typed values: counts as Int32,
' money as Decimal, and the fiscal-year start as a nullable date. The Friend constructor receives
' the raw string array for a row and first checks it against the list's SpecId through
' DataListServices. It then converts each position with DataListUtility and stores the result in
' the matching field. Properties only read and write those fields and apply no checks, so values
' assigned after construction are kept exactly as given. The parameterless constructor leaves
' every field at its type default.
#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Represents a single row in the <see cref="ConstituentProfileDashboardGivingSummaryDatalist"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGivingSummaryDatalistRow

	#Region " Declarations "

	''' <summary>
	''' Fields are filled only by the array constructor or the setters. They are declared in the
	''' same order as the array positions the constructor reads: TOTALNUMBER at index 0 through
	''' MATCHEDGIFTSAMOUNT at index 12.
	''' </summary>
	Private _TOTALNUMBER As Int32
	Private _TOTALAMOUNT As Decimal
	Private _AVERAGEAMOUNT As Decimal
	Private _MOSTFREQUENTAMOUNT As Decimal
	Private _TOTALPLEDGEBALANCE As Decimal
	Private _TOTALYEARS As Int32
	Private _CONSECUTIVEYEARS As Int32
	''' <summary>
	''' This is the only field here whose type can hold no value; every other field always holds a
	''' number.
	''' </summary>
	Private _GIVENSINCEFISCALYEAR As Nullable(Of DateTime)
	Private _TOTALBELONGEDTOHOUSEHOLDAMOUNT As Decimal
	Private _TOTALGROUPAMOUNT As Decimal
	Private _TOTALGROUPMEMBERAMOUNT As Decimal
	Private _TOTALGIVINGWITHGIFTAID As Decimal
	Private _MATCHEDGIFTSAMOUNT As Decimal

	#End Region


	#Region " Properties "

	''' <summary>
	''' MetaTotalNumber
	''' </summary>
	Public Property TOTALNUMBER As Int32
		Get
			Return _TOTALNUMBER
		End Get
		Set(ByVal value As Int32)
			' The setter stores the value as given with no range or sign check, so a negative
			' count or total is accepted.
			_TOTALNUMBER = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalAmount
	''' </summary>
	Public Property TOTALAMOUNT As Decimal
		Get
			Return _TOTALAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_TOTALAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaAverageAmount
	''' </summary>
	Public Property AVERAGEAMOUNT As Decimal
		Get
			Return _AVERAGEAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_AVERAGEAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaMostFrequentAmount
	''' </summary>
	Public Property MOSTFREQUENTAMOUNT As Decimal
		Get
			Return _MOSTFREQUENTAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_MOSTFREQUENTAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalPledgeBalance
	''' </summary>
	Public Property TOTALPLEDGEBALANCE As Decimal
		Get
			Return _TOTALPLEDGEBALANCE
		End Get
		Set(ByVal value As Decimal)
			_TOTALPLEDGEBALANCE = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalYears
	''' </summary>
	Public Property TOTALYEARS As Int32
		Get
			Return _TOTALYEARS
		End Get
		Set(ByVal value As Int32)
			_TOTALYEARS = value
		End Set
	End Property

	''' <summary>
	''' MetaConsecutiveYears
	''' </summary>
	Public Property CONSECUTIVEYEARS As Int32
		Get
			Return _CONSECUTIVEYEARS
		End Get
		Set(ByVal value As Int32)
			_CONSECUTIVEYEARS = value
		End Set
	End Property

	''' <summary>
	''' MetaGivenSinceFiscalYear
	''' </summary>
	Public Property GIVENSINCEFISCALYEAR As Nullable(Of DateTime)
		Get
			Return _GIVENSINCEFISCALYEAR
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_GIVENSINCEFISCALYEAR = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalBelongedToHouseholdAmount
	''' </summary>
	Public Property TOTALBELONGEDTOHOUSEHOLDAMOUNT As Decimal
		Get
			Return _TOTALBELONGEDTOHOUSEHOLDAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_TOTALBELONGEDTOHOUSEHOLDAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalGroupAmount
	''' </summary>
	Public Property TOTALGROUPAMOUNT As Decimal
		Get
			Return _TOTALGROUPAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_TOTALGROUPAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalGroupMemberAmount
	''' </summary>
	Public Property TOTALGROUPMEMBERAMOUNT As Decimal
		Get
			Return _TOTALGROUPMEMBERAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_TOTALGROUPMEMBERAMOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaTotalGivingWithGiftAid
	''' </summary>
	Public Property TOTALGIVINGWITHGIFTAID As Decimal
		Get
			Return _TOTALGIVINGWITHGIFTAID
		End Get
		Set(ByVal value As Decimal)
			_TOTALGIVINGWITHGIFTAID = value
		End Set
	End Property

	''' <summary>
	''' MetaMatchedGiftsAmount
	''' </summary>
	Public Property MATCHEDGIFTSAMOUNT As Decimal
		Get
			Return _MATCHEDGIFTSAMOUNT
		End Get
		Set(ByVal value As Decimal)
			_MATCHEDGIFTSAMOUNT = value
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
		' Validation runs before any column is read, so any array it rejects never reaches the
		' conversions below. The SpecId is passed so the check is tied to this particular data
		' list.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, ConstituentProfileDashboardGivingSummaryDatalist.SpecId)
		' Columns are read strictly by position: 0 is the count, 1 to 4 are amounts, 5 and 6 are
		' year counts, 7 is the date, and 8 to 12 are further amounts.
		_TOTALNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
		_TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
		_AVERAGEAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
		_MOSTFREQUENTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
		_TOTALPLEDGEBALANCE = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
		_TOTALYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
		_CONSECUTIVEYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(6))
		' Only position 7 goes through the date converter. Swapping it with a decimal column would
		' hand a money string to the date parser and a date string to the decimal parser.
		_GIVENSINCEFISCALYEAR = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
		_TOTALBELONGEDTOHOUSEHOLDAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(8))
		_TOTALGROUPAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(9))
		_TOTALGROUPMEMBERAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(10))
		_TOTALGIVINGWITHGIFTAID = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
		' Index 12 is the last one read, so the array must hold at least 13 elements. A shorter
		' array makes this index access throw IndexOutOfRangeException.
		_MATCHEDGIFTSAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(12))
	End Sub

	#End Region

End Class

End Namespace
