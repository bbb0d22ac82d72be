Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Collections.Generic

Namespace DataLists.TopLevel

	''' <summary>
	''' Represents a row of the <see cref="UserDefinedSmartQueryList">Smart Query</see>.
	''' </summary>
	<System.Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class UserDefinedSmartQueryListRow

#Region "Fields"

		''' <summary>
		''' Fields are filled by position in the Friend constructor. This declaration order is for
		''' reading only.
		''' </summary>
		Private _ID As Global.System.Guid
		Private _NAME As String
		Private _DESCRIPTION As String
		''' <summary>
		''' This holds record type text, not a Guid, unlike RecordTypeID on the smart query instance
		''' rows.
		''' </summary>
		Private _RECORDTYPE As String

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
		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Description value from the data list row.
		''' </summary>
		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._DESCRIPTION = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Record Type value from the data list row.
		''' </summary>
		Public Property RECORDTYPE() As String
			Get
				Return Me._RECORDTYPE
			End Get
			Set(ByVal value As String)
				Me._RECORDTYPE = value
			End Set
		End Property

#End Region

#Region "Methods"

#Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="UserDefinedSmartQueryListRow">Smart Query row</see> instance.
		''' </summary>
		Public Sub New()
			' The parameterless constructor leaves ID as an empty Guid and the strings as Nothing.
			MyBase.New
		End Sub

		''' <summary>
		''' Creates a new <see cref="UserDefinedSmartQueryListRow">Smart Query row</see> instance from a serialized string array row value.
		''' </summary>
		''' <param name="dataListRowValues">The row data to load into the object.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The column check runs before any index is read.
			Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, UserDefinedSmartQueryList.SpecId)
			' Column 0 is the ID and is converted from text to a Guid. The other columns are
			' stored as the strings received.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			' Column 3 must stay the record type. Reordering these reads moves values into the
			' wrong properties without any error.
			Me._RECORDTYPE = dataListRowValues(3)
		End Sub

#End Region

#End Region

	End Class
End Namespace
