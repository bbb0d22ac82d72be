' Holds one member's giving totals for the group member giving summary data list.
' ConstituentProfileDashboardGroupMemberGivingSummaryDatalist.CreateListRow calls the Friend
' constructor for each raw row that GetListRows returns. The constructor checks the array against
' that list's SpecId and keeps the name text as given. It converts the sum, the count and the date
' range with DataListUtility. Properties only get and set the fields.
#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Represents a single row in the <see cref="ConstituentProfileDashboardGroupMemberGivingSummaryDatalist"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberGivingSummaryDatalistRow

	#Region " Declarations "

	Private _NAME As String
	Private _REVENUESUM As Decimal
	''' <summary>
	''' The count is held as a Decimal and read with the decimal converter, just like the sum, so
	''' code that expects a whole number must convert it itself.
	''' </summary>
	Private _REVENUECOUNT As Decimal
	''' <summary>
	''' DATEFROM and DATETO are both nullable and are filled from positions 3 and 4 in that order.
	''' Swapping the two constructor lines would reverse the range.
	''' </summary>
	Private _DATEFROM As Nullable(Of DateTime)
	Private _DATETO As Nullable(Of DateTime)

	#End Region


	#Region " Properties "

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

	''' <summary>
	''' MetaRevenueSum
	''' </summary>
	Public Property REVENUESUM As Decimal
		Get
			Return _REVENUESUM
		End Get
		Set(ByVal value As Decimal)
			_REVENUESUM = value
		End Set
	End Property

	''' <summary>
	''' MetaRevenueCount
	''' </summary>
	Public Property REVENUECOUNT As Decimal
		Get
			Return _REVENUECOUNT
		End Get
		Set(ByVal value As Decimal)
			_REVENUECOUNT = value
		End Set
	End Property

	''' <summary>
	''' MetaDateFrom
	''' </summary>
	Public Property DATEFROM As Nullable(Of DateTime)
		Get
			Return _DATEFROM
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_DATEFROM = value
		End Set
	End Property

	''' <summary>
	''' MetaDateTo
	''' </summary>
	Public Property DATETO As Nullable(Of DateTime)
		Get
			Return _DATETO
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_DATETO = value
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
		' Validation against SpecId runs before any index is read. Because index 4 is read below,
		' the array must hold at least five elements.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardGroupMemberGivingSummaryDatalist.SpecId)
		_NAME = dataListRowValues(0)
		_REVENUESUM = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
		_REVENUECOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
		_DATEFROM = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
		_DATETO = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
	End Sub

	#End Region

End Class

End Namespace
