' Holds one row of the code table other-references data list, which describes an item by its
' numeric type, type name, Guid, name, description and image key. CodeTableOtherReferencesList
' passes DataListServices.GetListRows a factory that calls the Friend constructor with the raw
' strings of a row. Only ITEMTYPE and ITEMID are converted; the other four values are kept as
' received.
#Region " Option Statements "
Option Explicit On
Option Strict On

#End Region

#Region " Imports "
Imports System
Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.CodeTable

	<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CodeTableOtherReferencesListRow

		#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableOtherReferencesListRow"/>.
		''' </summary>
		Public Sub New()

			' ITEMTYPE starts at 0, ITEMID at Guid.Empty and the strings at Nothing until they are
			' assigned.
			MyBase.New

		End Sub

		''' <summary>
		''' Initializes a new instance of <see cref="CodeTableOtherReferencesListRow"/> from an array of the raw 
		''' data values returned from the server.
		''' </summary>
		''' <param name="dataListRowValues">A String array containing the raw, unconverted row values returned from the server.</param>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The check runs with this list's SpecId before any column is indexed.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, CodeTableOtherReferencesList.SpecId)

			' Index 0 holds the item type as integer text and index 2 holds the item Guid. The
			' order of these six assignments must follow the server's column order.
			Me._ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
			Me._ITEMTYPENAME = dataListRowValues(1)
			Me._ITEMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
			Me._NAME = dataListRowValues(3)
			Me._DESCRIPTION = dataListRowValues(4)
			Me._IMAGEKEY = dataListRowValues(5)

		End Sub

		#End Region

		#Region " Public Properties "

		Private _ITEMTYPE As Integer
		Public Property ITEMTYPE() As Integer
			Get
				Return _ITEMTYPE
			End Get
			Set(ByVal value As Integer)
				_ITEMTYPE = value
			End Set
		End Property

		Private _ITEMTYPENAME As String
		Public Property ITEMTYPENAME() As String
			Get
				Return _ITEMTYPENAME
			End Get
			Set(ByVal value As String)
				_ITEMTYPENAME = value
			End Set
		End Property

		Private _ITEMID As System.Guid
		Public Property ITEMID() As Guid
			Get
				Return _ITEMID
			End Get
			Set(ByVal value As Guid)
				_ITEMID = value
			End Set
		End Property

		Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		Private _DESCRIPTION As String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Private _IMAGEKEY As String
		Public Property IMAGEKEY() As String
			Get
				Return _IMAGEKEY
			End Get
			Set(ByVal value As String)
				_IMAGEKEY = value
			End Set
		End Property

		#End Region

	End Class

End Namespace
