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
	''' Every field is a Guid or a String, so the whole row can be serialized.
	''' </summary>
	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BusinessProcessOutputLabelTemplateListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessOutputLabelTemplateListRow"/>.
		''' </summary>
		Public Sub New()

			' Leaves every property at its type default. The setters can then fill the row
			' directly.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="BusinessProcessOutputLabelTemplateListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() as String)

			' The check runs before any index is read from the array. Moving it below the
			' assignments would let the conversions touch unchecked values first.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, BusinessProcessOutputLabelTemplateList.SpecId)

			' Values are read by position: 0 is ID, 1 is WORDTEMPLATEID and 2 is NAME. A change in
			' the server's column order shifts every one of these.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._WORDTEMPLATEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' NAME is stored as the raw string with no conversion.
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
