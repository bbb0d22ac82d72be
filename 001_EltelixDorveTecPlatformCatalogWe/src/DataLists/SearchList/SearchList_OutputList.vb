' Retrieves a data list for a given context record and builds one typed row per result, each
' holding six fields. A call goes to GetRows, which validates recordID, builds a request with
' CreateRequest and sets its ContextRecordID. It then delegates to the request-based overload,
' which has DataListServices run the request and call the shared factory per row. In each row, two
' positions become Booleans and the rest stay strings.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SearchList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListOutputList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Captured once per type; GetListRows invokes it with each row's string array to get a
		''' SearchListOutputListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListOutputListRow) = AddressOf CreateListRow

		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListOutputListRow
			Return New SearchListOutputListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			' Only binds the request to SpecId. The context record is set later, either by GetRows
			' or by the caller.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SearchListOutputListRow()
			' Checked before CreateRequest, so an empty recordID never reaches the service.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListOutputListRow()
			' Accepts any prepared request without checking it here. The result type is fixed to
			' this file's row class by the generic argument.
			Return DataListServices.GetListRows(Of SearchListOutputListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListOutputListRow

		Private _FIELDID As String
		Private _CAPTION As String
		Private _DATATYPE As String
		Private _HIDDEN As Boolean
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

		Public Property HIDDEN() As Boolean
			Get
				Return _HIDDEN
			End Get
			Set(ByVal value As Boolean)
				_HIDDEN = value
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

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed (5) is the same as the last index read below; change the two
			' together when altering columns.
			DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, SearchListOutputList.SpecId)
			_FIELDID = dataListRowValues(0)
			_CAPTION = dataListRowValues(1)
			_DATATYPE = dataListRowValues(2)
			' Columns 3 and 5 are converted to Boolean through DataListUtility. Columns 0, 1, 2
			' and 4 are copied as strings.
			_HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
			_INSTALLEDPRODUCTSLIST = dataListRowValues(4)
			_INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
		End Sub
	End Class

End Namespace
