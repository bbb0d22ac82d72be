' Fetches a data list for a context record and converts each returned row into an object with
' eight fields. GetRows requires a recordID, puts it on a request built for SpecId and forwards
' that request to DataListServices. The service then calls the shared factory once per row. The
' row constructor reads fixed positions. It converts two of them to Guid and one to Int32, leaving
' the others as text, so a badly formatted value in any of those three columns stops the load.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SearchList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListTaskReferencesList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' One delegate per type, pointing at CreateListRow; GetListRows uses it to turn each
		''' string array into a typed row.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListTaskReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so the class is never instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListTaskReferencesListRow
			Return New SearchListTaskReferencesListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SearchListTaskReferencesListRow()
			' String.IsNullOrEmpty treats Nothing and "" the same, and both raise
			' ArgumentException before any service work.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListTaskReferencesListRow()
			' Runs whatever request the caller passes, with no argument checks of its own; use it
			' to send a request adjusted after CreateRequest.
			Return DataListServices.GetListRows(Of SearchListTaskReferencesListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListTaskReferencesListRow

		Private _ID As Guid
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _FUNCTIONALAREANAME As String
		Private _TASKGROUP As String
		Private _SEQUENCE As Int32
		Private _FUNCTIONALAREAID As Guid
		Private _IMAGEKEY As String

		Public Property ID() As Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid)
				_ID = value
			End Set
		End Property

		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Public Property FUNCTIONALAREANAME() As String
			Get
				Return _FUNCTIONALAREANAME
			End Get
			Set(ByVal value As String)
				_FUNCTIONALAREANAME = value
			End Set
		End Property

		Public Property TASKGROUP() As String
			Get
				Return _TASKGROUP
			End Get
			Set(ByVal value As String)
				_TASKGROUP = value
			End Set
		End Property

		Public Property SEQUENCE() As Int32
			Get
				Return _SEQUENCE
			End Get
			Set(ByVal value As Int32)
				_SEQUENCE = value
			End Set
		End Property

		Public Property FUNCTIONALAREAID() As Guid
			Get
				Return _FUNCTIONALAREAID
			End Get
			Set(ByVal value As Guid)
				_FUNCTIONALAREAID = value
			End Set
		End Property

		Public Property IMAGEKEY() As String
			Get
				Return _IMAGEKEY
			End Get
			Set(ByVal value As String)
				_IMAGEKEY = value
			End Set
		End Property

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
			' The value 7 is also the last index read below. Adding a column means raising this
			' number and adding the matching index.
			DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, SearchListTaskReferencesList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_DESCRIPTION = dataListRowValues(2)
			_FUNCTIONALAREANAME = dataListRowValues(3)
			_TASKGROUP = dataListRowValues(4)
			' Column 5 is converted to Int32 and column 6 to a Guid. Column 0 is also a Guid, and
			' the remaining columns are copied as strings.
			_SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
			_FUNCTIONALAREAID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
			_IMAGEKEY = dataListRowValues(7)
		End Sub
	End Class

End Namespace
