' Holds one prospect plan row for the group member prospect plans data list. The row is built
' through ConstituentProfileDashboardGroupMemberProspectPlansDatalist.CreateListRow when GetRows
' passes its factory delegate to DataListServices.GetListRows. The Friend constructor checks the
' raw array against that list's SpecId and then reads it by position: a Guid first, six text
' columns kept as given, and two nullable dates last. Setters store values unchecked, so a row
' edited after loading no longer has to match what the service returned.
#Region " Imports "

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists

#End Region

Namespace DataLists.TopLevel

''' <summary>
''' Represents a single row in the <see cref="ConstituentProfileDashboardGroupMemberProspectPlansDatalist"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMemberProspectPlansDatalistRow

	#Region " Declarations "

	''' <summary>
	''' This is the only identifier column. It is converted with the Guid helper from position 0
	''' and, being a non-nullable Guid, always holds some value.
	''' </summary>
	Private _PROSPECTID As Guid
	Private _PROSPECTNAME As String
	Private _PROSPECTPLANTYPE As String
	Private _PROSPECTPLANNAME As String
	Private _SITENAME As String
	Private _PRIMARYMANAGERNAME As String
	Private _CURRENTSTAGE As String
	''' <summary>
	''' LASTDATE and NEXTDATE are nullable, so a plan can carry no last date or no next date.
	''' </summary>
	Private _LASTDATE As Nullable(Of DateTime)
	Private _NEXTDATE As Nullable(Of DateTime)

	#End Region


	#Region " Properties "

	''' <summary>
	''' MetaProspectID
	''' </summary>
	Public Property PROSPECTID As Guid
		Get
			Return _PROSPECTID
		End Get
		Set(ByVal value As Guid)
			_PROSPECTID = value
		End Set
	End Property

	''' <summary>
	''' MetaProspectname
	''' </summary>
	Public Property PROSPECTNAME As String
		Get
			Return _PROSPECTNAME
		End Get
		Set(ByVal value As String)
			_PROSPECTNAME = value
		End Set
	End Property

	''' <summary>
	''' MetaProspectPlanType
	''' </summary>
	Public Property PROSPECTPLANTYPE As String
		Get
			Return _PROSPECTPLANTYPE
		End Get
		Set(ByVal value As String)
			_PROSPECTPLANTYPE = value
		End Set
	End Property

	''' <summary>
	''' MetaProspectPlanName
	''' </summary>
	Public Property PROSPECTPLANNAME As String
		Get
			Return _PROSPECTPLANNAME
		End Get
		Set(ByVal value As String)
			_PROSPECTPLANNAME = value
		End Set
	End Property

	''' <summary>
	''' MetaSiteName
	''' </summary>
	Public Property SITENAME As String
		Get
			Return _SITENAME
		End Get
		Set(ByVal value As String)
			_SITENAME = value
		End Set
	End Property

	''' <summary>
	''' MetaPrimaryManagerName
	''' </summary>
	Public Property PRIMARYMANAGERNAME As String
		Get
			Return _PRIMARYMANAGERNAME
		End Get
		Set(ByVal value As String)
			_PRIMARYMANAGERNAME = value
		End Set
	End Property

	''' <summary>
	''' MetaCurrentStage
	''' </summary>
	Public Property CURRENTSTAGE As String
		Get
			Return _CURRENTSTAGE
		End Get
		Set(ByVal value As String)
			_CURRENTSTAGE = value
		End Set
	End Property

	''' <summary>
	''' MetaLastDate
	''' </summary>
	Public Property LASTDATE As Nullable(Of DateTime)
		Get
			Return _LASTDATE
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_LASTDATE = value
		End Set
	End Property

	''' <summary>
	''' MetaNextDate
	''' </summary>
	Public Property NEXTDATE As Nullable(Of DateTime)
		Get
			Return _NEXTDATE
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_NEXTDATE = value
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
		' Validation comes first so the check tied to SpecId runs before any index is touched.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentProfileDashboardGroupMemberProspectPlansDatalist.SpecId)
		_PROSPECTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		' Positions 1 to 6 are copied directly as strings, in the order name, plan type, plan
		' name, site, manager, stage. Reordering these lines silently swaps text between
		' properties, because no conversion would fail.
		_PROSPECTNAME = dataListRowValues(1)
		_PROSPECTPLANTYPE = dataListRowValues(2)
		_PROSPECTPLANNAME = dataListRowValues(3)
		_SITENAME = dataListRowValues(4)
		_PRIMARYMANAGERNAME = dataListRowValues(5)
		_CURRENTSTAGE = dataListRowValues(6)
		_LASTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
		' Index 8 is the last read, so the array must hold at least nine elements.
		_NEXTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
	End Sub

	#End Region

End Class

End Namespace
