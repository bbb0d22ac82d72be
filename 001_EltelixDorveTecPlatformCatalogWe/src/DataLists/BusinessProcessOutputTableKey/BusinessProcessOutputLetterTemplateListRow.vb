#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.BusinessProcessOutputTableKey

	''' <summary>
	''' All stored values are Guid or String, which allows the row to be serialized.
	''' </summary>
	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessOutputLetterTemplateListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessOutputLetterTemplateListRow"/>.
		''' </summary>
		Public Sub New()

			' Produces an empty row with every property at its type default, ready to be set
			' through the properties.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessOutputLetterTemplateListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() as String)

			' Runs before any element of the array is read, so the column check comes ahead of
			' every conversion below.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, BusinessProcessOutputLetterTemplateList.SpecId)

			' Positions are fixed: 0 is ID, 1 is WORDTEMPLATEID and 2 is NAME. Reordered server
			' columns would land in the wrong properties.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._WORDTEMPLATEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' NAME keeps the raw text unchanged.
			Me._NAME = dataListRowValues(2)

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

		Private _WORDTEMPLATEID As System.Guid
		Public Property WORDTEMPLATEID() As Guid
			Get
				Return _WORDTEMPLATEID
			End Get
			Set(ByVal value As Guid)
				_WORDTEMPLATEID = value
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

		#End Region

	End Class

End Namespace
