' Defines one row of the import process list, built from the string values of a single result row.
' Each value is stored by its position, with the two identifiers and the date converted and every
' other column kept as text, and properties expose each stored value for reading and writing.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

#Region "Row class that represents a row within this list"

	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessListRow

		''' <summary>
		''' Filled from position 0 by the Guid converter; OWNERID comes from position 6 by the same
		''' conversion.
		''' </summary>
		Private _ID As Guid
		Private _Name As String
		Private _Description As String
		Private _File_name As String
		Private _Date_added As Nullable(Of Date)
		Private _User_name As String
		Private _OWNERID As Guid
		Private _SITES As String

		''' <summary>
		''' Leaves every field at its type default; only the string-array constructor fills them
		''' from list output.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>Helper to convert an array of strings into a data list row instance</summary>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The validation call is given 7 and the list's spec ID, while the reads below use
			' indexes 0 through 7, so the array must have at least eight elements or indexing
			' throws IndexOutOfRangeException.
			DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ImportProcessList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Name = dataListRowValues(1)
			_Description = dataListRowValues(2)
			_File_name = dataListRowValues(3)
			' Position 4 is the only column converted to a date, and its field is nullable.
			_Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
			_User_name = dataListRowValues(5)
			_OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
			_SITES = dataListRowValues(7)

		End Sub

		Public Property ID() As Guid

			Get
				Return _ID
			End Get

			Set(ByVal value As Guid)
				_ID = value
			End Set

		End Property

		Public Property Name() As String

			Get
				Return _Name
			End Get

			Set(ByVal value As String)
				_Name = value
			End Set

		End Property

		Public Property Description() As String

			Get
				Return _Description
			End Get

			Set(ByVal value As String)
				_Description = value
			End Set

		End Property

		Public Property File_name() As String

			Get
				Return _File_name
			End Get

			Set(ByVal value As String)
				_File_name = value
			End Set

		End Property

		Public Property Date_added() As Nullable(Of Date)

			Get
				Return _Date_added
			End Get

			Set(ByVal value As Nullable(Of Date))
				_Date_added = value
			End Set

		End Property

		Public Property User_name() As String

			Get
				Return _User_name
			End Get

			Set(ByVal value As String)
				_User_name = value
			End Set

		End Property

		Public Property OWNERID() As Guid

			Get
				Return _OWNERID
			End Get

			Set(ByVal value As Guid)
				_OWNERID = value
			End Set

		End Property

		Public Property SITES() As String

			Get
				Return _SITES
			End Get

			Set(ByVal value As String)
				_SITES = value
			End Set

		End Property

	End Class

#End Region

End Namespace
