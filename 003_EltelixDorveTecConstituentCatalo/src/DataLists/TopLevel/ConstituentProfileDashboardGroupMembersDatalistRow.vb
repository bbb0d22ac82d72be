' Holds one member of a group for the group members data list, created by
' ConstituentProfileDashboardGroupMembersDatalist.CreateListRow for each raw row that GetListRows
' receives. The Friend constructor checks the array against that list's SpecId. It keeps the name,
' address, relationship and role text as given. It converts the birth date to a FuzzyDate and the
' age to Int32 with DataListUtility. Properties only get and set the fields.
#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Represents a single row in the <see cref="ConstituentProfileDashboardGroupMembersDatalist"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMembersDatalistRow

	#Region " Declarations "

	Private _NAME As String
	Private _NICKNAME As String
	Private _MAIDENNAME As String
	Private _ADDRESS As String
	''' <summary>
	''' Uses the FuzzyDate type rather than DateTime, and is filled by the fuzzy-date converter at
	''' position 4.
	''' </summary>
	Private _BIRTHDATE As FuzzyDate
	''' <summary>
	''' AGE is stored from its own column at position 5 and is not computed from BIRTHDATE here, so
	''' setting one property does not change the other.
	''' </summary>
	Private _AGE As Int32
	Private _RELATIONSHIPWITHPRIMARY As String
	Private _ROLES As String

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
	''' MetaNickname
	''' </summary>
	Public Property NICKNAME As String
		Get
			Return _NICKNAME
		End Get
		Set(ByVal value As String)
			_NICKNAME = value
		End Set
	End Property

	''' <summary>
	''' MetaMaidenname
	''' </summary>
	Public Property MAIDENNAME As String
		Get
			Return _MAIDENNAME
		End Get
		Set(ByVal value As String)
			_MAIDENNAME = value
		End Set
	End Property

	''' <summary>
	''' MetaAddress
	''' </summary>
	Public Property ADDRESS As String
		Get
			Return _ADDRESS
		End Get
		Set(ByVal value As String)
			_ADDRESS = value
		End Set
	End Property

	''' <summary>
	''' MetaBirthdate
	''' </summary>
	Public Property BIRTHDATE As FuzzyDate
		Get
			Return _BIRTHDATE
		End Get
		Set(value As FuzzyDate)
			_BIRTHDATE = value
		End Set
	End Property

	''' <summary>
	''' MetaAge
	''' </summary>
	Public Property AGE As Int32
		Get
			Return _AGE
		End Get
		Set(ByVal value As Int32)
			_AGE = value
		End Set
	End Property

	''' <summary>
	''' MetaRelationshipWithPrimary
	''' </summary>
	Public Property RELATIONSHIPWITHPRIMARY As String
		Get
			Return _RELATIONSHIPWITHPRIMARY
		End Get
		Set(ByVal value As String)
			_RELATIONSHIPWITHPRIMARY = value
		End Set
	End Property

	''' <summary>
	''' MetaRoles
	''' </summary>
	Public Property ROLES As String
		Get
			Return _ROLES
		End Get
		Set(ByVal value As String)
			_ROLES = value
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
		' The SpecId check runs before any column is read, so any array it rejects never reaches
		' the conversions below.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentProfileDashboardGroupMembersDatalist.SpecId)
		' Positions 0 to 3 map to name, nickname, maiden name and address as plain strings. Since
		' all four are text, swapping these lines raises no error and only mislabels the data.
		_NAME = dataListRowValues(0)
		_NICKNAME = dataListRowValues(1)
		_MAIDENNAME = dataListRowValues(2)
		_ADDRESS = dataListRowValues(3)
		_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(4))
		_AGE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
		_RELATIONSHIPWITHPRIMARY = dataListRowValues(6)
		' Index 7 is the last read, so the array needs at least eight elements.
		_ROLES = dataListRowValues(7)
	End Sub

	#End Region

End Class

End Namespace
