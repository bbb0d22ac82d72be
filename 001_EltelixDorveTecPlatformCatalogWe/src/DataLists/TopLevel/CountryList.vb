' Fetches a server data list of countries, picked out by a fixed spec Guid, and converts each
' returned row into a CountryListRow. A caller may pass a CountryListFilterData, whose value
' becomes the request parameters, or build its own DataListLoadRequest with CreateRequest. Both
' routes end in DataListServices.GetListRows with the shared factory delegate. That delegate
' reaches the Friend row constructor, which reads nine positions in a fixed order.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryList
		Private Shared ReadOnly _specId As Guid = New Guid("b37a783c-7a1c-439c-8470-b74babb0c867")
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CountryListRow) = AddressOf CreateListRow

		Private Sub New()
			'Constructor should not be Public to disallow instantiating this class.
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues() As String) As CountryListRow
			Return New CountryListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CountryListFilterData) As CountryListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			' With a Nothing filter, the request keeps what CreateRequest gave it. A filter whose
			' form ends up with no values makes BuildDataFormItemForFilter return Nothing, and
			' that Nothing is assigned.
			If ((Not (filter) Is Nothing)) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return CountryList.GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CountryListRow()
			Return DataListServices.GetListRows(Of CountryListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class 'CountryList

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryListRow

		Private _ID As Guid

		Private _Country As String

		Private _Abbreviation As String

		Private _Address_format As String

		''' <summary>
		''' Active and DEFAULT are plain Boolean, so a row cannot show an unknown value for them.
		''' </summary>
		Private _Active As Boolean

		Private _DEFAULT As Boolean

		Private _COUNTRYCODE As String

		Private _PHONEFORMAT As String

		Private _ISO3166 As String

		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property

		Public Property Country() As String
			Get
				Return Me._Country
			End Get
			Set(ByVal value As String)
				Me._Country = value
			End Set
		End Property

		Public Property Abbreviation() As String
			Get
				Return Me._Abbreviation
			End Get
			Set(ByVal value As String)
				Me._Abbreviation = value
			End Set
		End Property

		Public Property Address_format() As String
			Get
				Return Me._Address_format
			End Get
			Set(ByVal value As String)
				Me._Address_format = value
			End Set
		End Property

		Public Property Active() As Boolean
			Get
				Return Me._Active
			End Get
			Set(ByVal value As Boolean)
				Me._Active = value
			End Set
		End Property

		''' <summary>
		''' The brackets escape the Visual Basic keyword Default in this declaration.
		''' </summary>
		Public Property [DEFAULT]() As Boolean
			Get
				Return Me._DEFAULT
			End Get
			Set(ByVal value As Boolean)
				Me._DEFAULT = value
			End Set
		End Property

		Public Property COUNTRYCODE() As String
			Get
				Return Me._COUNTRYCODE
			End Get
			Set(ByVal value As String)
				Me._COUNTRYCODE = value
			End Set
		End Property

		Public Property PHONEFORMAT() As String
			Get
				Return Me._PHONEFORMAT
			End Get
			Set(ByVal value As String)
				Me._PHONEFORMAT = value
			End Set
		End Property

		Public Property ISO3166() As String
			Get
				Return Me._ISO3166
			End Get
			Set(ByVal value As String)
				Me._ISO3166 = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Reads indices 0 to 8: 0 through the Guid converter, 4 and 5 through the Boolean
		''' converter, and the other six kept as strings. The array must hold at least nine entries,
		''' or the first missing read throws IndexOutOfRangeException. The check run before them is
		''' given 8 and the spec Guid.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues() As String)
			MyBase.New()
			DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, CountryList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._Country = dataListRowValues(1)
			Me._Abbreviation = dataListRowValues(2)
			Me._Address_format = dataListRowValues(3)
			Me._Active = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
			Me._DEFAULT = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
			Me._COUNTRYCODE = dataListRowValues(6)
			Me._PHONEFORMAT = dataListRowValues(7)
			Me._ISO3166 = dataListRowValues(8)
		End Sub

	End Class 'CountryListRow

End Namespace
