' Fetches the rows of a server data list that takes no filter, picked out by a fixed spec Guid,
' and converts each row's strings into ConfigurableSearchListsRow objects. GetRows(provider)
' builds a default request through CreateRequest and hands it to GetRows(provider, request).
' There, DataListServices.GetListRows gets the shared factory delegate that reaches the Friend row
' constructor. Callers who need to change the request can build it with CreateRequest and call the
' two-argument overload.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConfigurableSearchLists
		''' <summary>
		''' The same Guid is sent in each request built by CreateRequest and passed to the column
		''' check in the row constructor.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("b496f8d2-2eea-4de4-a5ca-c5a4fe1f95f7")
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConfigurableSearchListsRow) = AddressOf CreateListRow

		Private Sub New()
			'Constructor should not be Public to disallow instantiating this class.
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues() As String) As ConfigurableSearchListsRow
			Return New ConfigurableSearchListsRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' This class has no filter overload, so the request goes out exactly as CreateRequest made
		''' it.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConfigurableSearchListsRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			Return ConfigurableSearchLists.GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConfigurableSearchListsRow()
			Return DataListServices.GetListRows(Of ConfigurableSearchListsRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class 'ConfigurableSearchLists

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConfigurableSearchListsRow

		Private _ID As Guid

		Private _NAME As String

		Private _DESCRIPTION As String

		Private _RECORDTYPE As String

		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property

		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._DESCRIPTION = value
			End Set
		End Property

		Public Property RECORDTYPE() As String
			Get
				Return Me._RECORDTYPE
			End Get
			Set(ByVal value As String)
				Me._RECORDTYPE = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Reads indices 0 to 3, so the array needs at least four entries. Only ID goes through a
		''' converter; the other three are stored as received strings. The column check runs first
		''' and is given 3 and the spec Guid.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues() As String)
			MyBase.New()
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConfigurableSearchLists.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			Me._RECORDTYPE = dataListRowValues(3)
		End Sub

	End Class 'ConfigurableSearchListsRow

End Namespace
