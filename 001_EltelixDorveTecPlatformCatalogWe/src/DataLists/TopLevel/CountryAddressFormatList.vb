' Loads a server data list picked out by a fixed spec Guid and turns each returned row into a
' CountryAddressFormatListRow with an ID and a format name string. GetRows(provider) creates the
' request with CreateRequest and passes it to the overload that calls
' DataListServices.GetListRows. That call gets the shared factory delegate, which reaches the
' Friend row constructor.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryAddressFormatList
		Private Shared ReadOnly _specId As Guid = New Guid("5c61f561-1725-4de5-9977-34e51c80a8fc")
		''' <summary>
		''' Shared delegate to the private CreateListRow, through which GetListRows reaches the
		''' Friend row constructor.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CountryAddressFormatListRow) = AddressOf CreateListRow

		Private Sub New()
			'Constructor should not be Public to disallow instantiating this class.
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues() As String) As CountryAddressFormatListRow
			Return New CountryAddressFormatListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As CountryAddressFormatListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			Return CountryAddressFormatList.GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CountryAddressFormatListRow()
			Return DataListServices.GetListRows(Of CountryAddressFormatListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class 'CountryAddressFormatList

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryAddressFormatListRow

		Private _ID As Guid

		Private _FORMATNAME As String

		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property

		Public Property FORMATNAME() As String
			Get
				Return Me._FORMATNAME
			End Get
			Set(ByVal value As String)
				Me._FORMATNAME = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Position 0 becomes ID through the Guid converter, and position 1 is stored as is. The
		''' check before them is given 1 and the spec Guid. The two reads need an array of at least
		''' two entries, or IndexOutOfRangeException is thrown.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues() As String)
			MyBase.New()
			DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, CountryAddressFormatList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._FORMATNAME = dataListRowValues(1)
		End Sub

	End Class 'CountryAddressFormatListRow

End Namespace
