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
	''' Holds one Guid and three Strings, all serializable.
	''' </summary>
	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CodeTableDataFormReferencesListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableDataFormReferencesListRow"/>.
		''' </summary>
		Public Sub New()

			' Every property keeps its type default until it is set.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableDataFormReferencesListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() as String)

			' The column check comes before any read from the array, so it runs ahead of the Guid
			' conversion.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, CodeTableDataFormReferencesList.SpecId)

			' Positions are fixed: 0 is ID, 1 is NAME, 2 is DESCRIPTION and 3 is RECORDTYPE. Only
			' ID is converted.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			' RECORDTYPE is stored as the raw text the server sent.
			Me._RECORDTYPE = dataListRowValues(3)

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

		Private _NAME As System.String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		Private _DESCRIPTION As System.String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Private _RECORDTYPE As System.String
		Public Property RECORDTYPE() As String
			Get
				Return _RECORDTYPE
			End Get
			Set(ByVal value As String)
				_RECORDTYPE = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
