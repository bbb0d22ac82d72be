Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a row of the <see cref="TimeZoneEntryDataList">Time Zone Entry</see>.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class TimeZoneEntryDataListRow

#Region "Fields"

		''' <summary>
		''' Fields are filled by position: ID at 0, DISPLAYNAME at 1, ACTIVE at 2 and DEFAULT at 3.
		''' </summary>
		Private _ID As Global.System.Guid
		Private _DISPLAYNAME As String
		Private _ACTIVE As Boolean
		''' <summary>
		''' Default is a reserved word in Visual Basic, hence the brackets on the property name.
		''' </summary>
		Private _DEFAULT As Boolean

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
		''' Gets or sets the DisplayName value from the data list row.
		''' </summary>
		Public Property DISPLAYNAME() As String
			Get
				Return Me._DISPLAYNAME
			End Get
			Set(ByVal value As String)
				Me._DISPLAYNAME = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Active value from the data list row.
		''' </summary>
		Public Property ACTIVE() As Boolean
			Get
				Return Me._ACTIVE
			End Get
			Set(ByVal value As Boolean)
				Me._ACTIVE = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Default value from the data list row.
		''' </summary>
		Public Property [DEFAULT]() As Boolean
			Get
				Return Me._DEFAULT
			End Get
			Set(ByVal value As Boolean)
				Me._DEFAULT = value
			End Set
		End Property

#End Region

#Region "Methods"

#Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="TimeZoneEntryDataListRow">Time Zone Entry row</see> instance.
		''' </summary>
		Public Sub New()
			' The parameterless constructor leaves ID empty, both Booleans False and DISPLAYNAME
			' Nothing.
			MyBase.New
		End Sub

		''' <summary>
		''' Creates a new <see cref="TimeZoneEntryDataListRow">Time Zone Entry row</see> instance from a serialized string array row value.
		''' </summary>
		''' <param name="dataListRowValues">The row data to load into the object.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The column check runs before any index is read.
			Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, TimeZoneEntryDataList.SpecId)
			' Column 0 is converted from text to a Guid. DISPLAYNAME is kept as the string
			' received.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._DISPLAYNAME = dataListRowValues(1)
			' Columns 2 and 3 are both Booleans. Swapping these two reads would exchange ACTIVE
			' and DEFAULT with no error.
			Me._ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
			Me._DEFAULT = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
		End Sub

#End Region

#End Region

	End Class
End Namespace
