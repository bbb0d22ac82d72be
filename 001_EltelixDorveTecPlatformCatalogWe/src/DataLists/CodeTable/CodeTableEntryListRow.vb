#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.CodeTable

	''' <summary>
	''' Guid, String and Boolean fields only, so the row can be serialized.
	''' </summary>
	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CodeTableEntryListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableEntryListRow"/>.
		''' </summary>
		Public Sub New()

			' Leaves every property at its type default until it is assigned.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableEntryListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The column check runs before any value is read from the array, ahead of the Guid and
			' Boolean conversions.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, CodeTableEntryList.SpecId)

			' Positions are fixed: 0 is ID, 1 is Description, 2 is Active and 3 is Sites.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._Description = dataListRowValues(1)
			' Active is the only Boolean column. Description and Sites stay as raw text.
			Me._Active = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
			Me._Sites = dataListRowValues(3)

		End Sub

		#End Region

		#Region " Public Properties "

		Private _ID As System.Guid
		Public Property ID() As Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid)
				_ID = value
			End Set
		End Property

		Private _Description As String
		Public Property Description() As String
			Get
				Return _Description
			End Get
			Set(ByVal value As String)
				_Description = value
			End Set
		End Property

		Private _Active As System.Boolean
		Public Property Active() As Boolean
			Get
				Return _Active
			End Get
			Set(ByVal value As Boolean)
				_Active = value
			End Set
		End Property

		Private _Sites As System.String
		Public Property Sites() As String
			Get
				Return _Sites
			End Get
			Set(ByVal value As String)
				_Sites = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
