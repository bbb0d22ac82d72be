Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a row of the <see cref="SmartQueryInstanceList">Smart Query Instance</see>.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartQueryInstanceListRow

#Region "Fields"

		''' <summary>
		''' Columns are read by fixed index in the Friend constructor. For example, index 9 is Owner
		''' and index 10 is OwnerID.
		''' </summary>
		Private _ID As Global.System.Guid
		Private _Name As String
		Private _Description As String
		''' <summary>
		''' This is the record type's Guid and matches the filter's RECORDTYPEID.
		''' </summary>
		Private _RecordTypeID As Global.System.Guid
		Private _PrimaryKeyField As String
		Private _Type As String
		''' <summary>
		''' Both this and Category describe the category. This one is the Guid that matches the
		''' filter's QUERYCATEGORYCODEID, and Category is the text.
		''' </summary>
		Private _QueryCategoryCodeID As Global.System.Guid
		Private _Category As String
		Private _Source As String
		Private _Owner As String
		''' <summary>
		''' This is the owner's Guid, paired with the Owner text at the previous column.
		''' </summary>
		Private _OwnerID As Global.System.Guid
		Private _OthersCanModify As Boolean
		''' <summary>
		''' Nullable, so a row may carry no added date. Check HasValue before reading Value.
		''' </summary>
		Private _Date_added As Global.System.Nullable(Of System.DateTime)
		Private _Added_by_user As String
		Private _IsBrowsable As Boolean
		Private _Site As String
		Private _MOBILIZE As Boolean

#End Region

#Region "Properties"

		''' <summary>
		''' Gets or sets the ID value from the data list row.
		''' </summary>
		Public Property ID() As Global.System.Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Global.System.Guid)
				Me._ID = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Name value from the data list row.
		''' </summary>
		Public Property Name() As String
			Get
				Return Me._Name
			End Get
			Set(ByVal value As String)
				Me._Name = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Description value from the data list row.
		''' </summary>
		Public Property Description() As String
			Get
				Return Me._Description
			End Get
			Set(ByVal value As String)
				Me._Description = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Record Type value from the data list row.
		''' </summary>
		Public Property RecordTypeID() As Global.System.Guid
			Get
				Return Me._RecordTypeID
			End Get
			Set(ByVal value As Global.System.Guid)
				Me._RecordTypeID = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Primary Key Field value from the data list row.
		''' </summary>
		Public Property PrimaryKeyField() As String
			Get
				Return Me._PrimaryKeyField
			End Get
			Set(ByVal value As String)
				Me._PrimaryKeyField = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the QBP, SQL or INMEMORY value from the data list row.
		''' </summary>
		Public Property [Type]() As String
			Get
				Return Me._Type
			End Get
			Set(ByVal value As String)
				Me._Type = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Category value from the data list row.
		''' </summary>
		Public Property QueryCategoryCodeID() As Global.System.Guid
			Get
				Return Me._QueryCategoryCodeID
			End Get
			Set(ByVal value As Global.System.Guid)
				Me._QueryCategoryCodeID = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Category value from the data list row.
		''' </summary>
		Public Property Category() As String
			Get
				Return Me._Category
			End Get
			Set(ByVal value As String)
				Me._Category = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the sourceproductname value from the data list row.
		''' </summary>
		Public Property Source() As String
			Get
				Return Me._Source
			End Get
			Set(ByVal value As String)
				Me._Source = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Owner value from the data list row.
		''' </summary>
		Public Property Owner() As String
			Get
				Return Me._Owner
			End Get
			Set(ByVal value As String)
				Me._Owner = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the OwnerID value from the data list row.
		''' </summary>
		Public Property OwnerID() As Global.System.Guid
			Get
				Return Me._OwnerID
			End Get
			Set(ByVal value As Global.System.Guid)
				Me._OwnerID = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the OthersCanModify value from the data list row.
		''' </summary>
		Public Property OthersCanModify() As Boolean
			Get
				Return Me._OthersCanModify
			End Get
			Set(ByVal value As Boolean)
				Me._OthersCanModify = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Date added value from the data list row.
		''' </summary>
		Public Property Date_added() As Global.System.Nullable(Of System.DateTime)
			Get
				Return Me._Date_added
			End Get
			Set(ByVal value As Global.System.Nullable(Of System.DateTime))
				Me._Date_added = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Added by user value from the data list row.
		''' </summary>
		Public Property Added_by_user() As String
			Get
				Return Me._Added_by_user
			End Get
			Set(ByVal value As String)
				Me._Added_by_user = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Is Visible value from the data list row.
		''' </summary>
		Public Property IsBrowsable() As Boolean
			Get
				Return Me._IsBrowsable
			End Get
			Set(ByVal value As Boolean)
				Me._IsBrowsable = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the site value from the data list row.
		''' </summary>
		Public Property Site() As String
			Get
				Return Me._Site
			End Get
			Set(ByVal value As String)
				Me._Site = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the mobilize value from the data list row.
		''' </summary>
		Public Property MOBILIZE() As Boolean
			Get
				Return Me._MOBILIZE
			End Get
			Set(ByVal value As Boolean)
				Me._MOBILIZE = value
			End Set
		End Property

#End Region

#Region "Methods"

#Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="SmartQueryInstanceListRow">Smart Query Instance row</see> instance.
		''' </summary>
		Public Sub New()
			' The parameterless constructor leaves Guids empty, Booleans False, strings Nothing
			' and Date_added without a value.
			MyBase.New
		End Sub

		''' <summary>
		''' Creates a new <see cref="SmartQueryInstanceListRow">Smart Query Instance row</see> instance from a serialized string array row value.
		''' </summary>
		''' <param name="dataListRowValues">The row data to load into the object.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The column check runs before any index is read.
			Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, SmartQueryInstanceList.SpecId)
			' Guid columns are 0, 3, 6 and 10 and are converted from text. Moving a read to
			' another index breaks only that property, with no error.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._Name = dataListRowValues(1)
			Me._Description = dataListRowValues(2)
			Me._RecordTypeID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
			Me._PrimaryKeyField = dataListRowValues(4)
			Me._Type = dataListRowValues(5)
			Me._QueryCategoryCodeID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
			Me._Category = dataListRowValues(7)
			Me._Source = dataListRowValues(8)
			Me._Owner = dataListRowValues(9)
			Me._OwnerID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))
			' Boolean columns are 11, 14 and 16. Each is converted from its string form.
			Me._OthersCanModify = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
			' Column 12 is the only date and fills the nullable Date_added.
			Me._Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(12))
			Me._Added_by_user = dataListRowValues(13)
			Me._IsBrowsable = DataListUtility.DataListStringValueToBool(dataListRowValues(14))
			Me._Site = dataListRowValues(15)
			' Index 16 is the last column read, so every row must reach at least that position.
			Me._MOBILIZE = DataListUtility.DataListStringValueToBool(dataListRowValues(16))
		End Sub

#End Region

#End Region

	End Class
End Namespace
