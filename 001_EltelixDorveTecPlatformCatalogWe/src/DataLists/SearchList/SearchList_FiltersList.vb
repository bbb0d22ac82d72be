' Fetches the rows of a data list for one context record and turns each one into a typed row with
' eleven fields. Control runs from GetRows, through CreateRequest and
' DataListServices.GetListRows, to the shared row factory, which calls the row's Friend
' constructor for each returned string array. Four columns are kept as raw strings. The rest go
' through DataListUtility converters into Byte, Guid or Boolean, so one value that does not
' convert fails the whole row and the call.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SearchList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListFiltersList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Points at CreateListRow and is assigned once in the type initializer; GetListRows calls
		''' it once per returned row.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListFiltersListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so the class is never instantiated and is used only through its Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListFiltersListRow
			Return New SearchListFiltersListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Returns a request bound to SpecId and nothing else. Callers may set further options
			' on it, then pass it to the GetRows overload that takes a request.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SearchListFiltersListRow()
			' Null and empty recordID values are rejected with an ArgumentException before any
			' call to the service.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListFiltersListRow()
			' Unlike the recordID overload, this one does no argument checks of its own; what the
			' request holds is left to the caller and to DataListServices.
			Return DataListServices.GetListRows(Of SearchListFiltersListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListFiltersListRow

		Private _FIELDID As String
		Private _CAPTION As String
		Private _DATATYPE As String
		Private _DESCRIPTOR As String
		Private _DESCRIPTORTYPE As Byte
		Private _DESCRIPTORID As Guid
		Private _HIDDEN As Boolean
		Private _REQUIRED As Boolean
		Private _READONLY As Boolean
		Private _INSTALLEDPRODUCTSLIST As String
		Private _INSTALLED As Boolean

		Public Property FIELDID() As String
			Get
				Return _FIELDID
			End Get
			Set(ByVal value As String)
				_FIELDID = value
			End Set
		End Property

		Public Property CAPTION() As String
			Get
				Return _CAPTION
			End Get
			Set(ByVal value As String)
				_CAPTION = value
			End Set
		End Property

		Public Property DATATYPE() As String
			Get
				Return _DATATYPE
			End Get
			Set(ByVal value As String)
				_DATATYPE = value
			End Set
		End Property

		Public Property DESCRIPTOR() As String
			Get
				Return _DESCRIPTOR
			End Get
			Set(ByVal value As String)
				_DESCRIPTOR = value
			End Set
		End Property

		Public Property DESCRIPTORTYPE() As Byte
			Get
				Return _DESCRIPTORTYPE
			End Get
			Set(ByVal value As Byte)
				_DESCRIPTORTYPE = value
			End Set
		End Property

		Public Property DESCRIPTORID() As Guid
			Get
				Return _DESCRIPTORID
			End Get
			Set(ByVal value As Guid)
				_DESCRIPTORID = value
			End Set
		End Property

		Public Property HIDDEN() As Boolean
			Get
				Return _HIDDEN
			End Get
			Set(ByVal value As Boolean)
				_HIDDEN = value
			End Set
		End Property

		Public Property REQUIRED() As Boolean
			Get
				Return _REQUIRED
			End Get
			Set(ByVal value As Boolean)
				_REQUIRED = value
			End Set
		End Property

		Public Property [READONLY]() As Boolean
			Get
				Return _READONLY
			End Get
			Set(ByVal value As Boolean)
				_READONLY = value
			End Set
		End Property

		Public Property INSTALLEDPRODUCTSLIST() As String
			Get
				Return _INSTALLEDPRODUCTSLIST
			End Get
			Set(ByVal value As String)
				_INSTALLEDPRODUCTSLIST = value
			End Set
		End Property

		Public Property INSTALLED() As Boolean
			Get
				Return _INSTALLED
			End Get
			Set(ByVal value As Boolean)
				_INSTALLED = value
			End Set
		End Property

		''' <summary>
		''' Leaves every field at its type default (Nothing for strings, 0 for the Byte, False for
		''' the Booleans) so a row can be built empty and filled through the properties.
		''' </summary>
		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed (10) equals the last index read below. Any change to the column
			' list has to update this number and the indexes together.
			DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, SearchListFiltersList.SpecId)
			_FIELDID = dataListRowValues(0)
			_CAPTION = dataListRowValues(1)
			_DATATYPE = dataListRowValues(2)
			_DESCRIPTOR = dataListRowValues(3)
			' Column 4 is converted to a Byte by DataListUtility, not kept as text, so its value
			' has to fit that type.
			_DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
			_DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
			' Columns 6, 7, 8 and 10 all go through the same Boolean converter; column 9 between
			' them stays a plain string.
			_HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
			_REQUIRED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
			_READONLY = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
			_INSTALLEDPRODUCTSLIST = dataListRowValues(9)
			_INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
		End Sub
	End Class

End Namespace
