' Requests a data list for a single context record and maps each returned row into a six-field
' object. The list class holds SpecId and a shared factory delegate. GetRows(recordID) checks its
' argument, creates a request and sets ContextRecordID, then calls the request overload. That
' overload has DataListServices load the rows and call the factory for each one. In every row,
' position 0 becomes an Int32 and position 2 a Guid, and the rest stay strings.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SimpleDataList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListOtherReferencesList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Passed to GetListRows as the way to build a SimpleDataListOtherReferencesListRow from
		''' each row's string values.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SimpleDataListOtherReferencesListRow) = AddressOf CreateListRow

		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SimpleDataListOtherReferencesListRow
			Return New SimpleDataListOtherReferencesListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SimpleDataListOtherReferencesListRow()
			' An empty or missing recordID is refused here, so CreateRequest is never called for
			' it.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SimpleDataListOtherReferencesListRow()
			' Sends the given request without checking it, which lets a caller change it after
			' CreateRequest before loading.
			Return DataListServices.GetListRows(Of SimpleDataListOtherReferencesListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListOtherReferencesListRow

		Private _ITEMTYPE As Int32
		Private _ITEMTYPENAME As String
		Private _ITEMID As Guid
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _IMAGEKEY As String

		Public Property ITEMTYPE() As Int32
			Get
				Return _ITEMTYPE
			End Get
			Set(ByVal value As Int32)
				_ITEMTYPE = value
			End Set
		End Property

		Public Property ITEMTYPENAME() As String
			Get
				Return _ITEMTYPENAME
			End Get
			Set(ByVal value As String)
				_ITEMTYPENAME = value
			End Set
		End Property

		Public Property ITEMID() As Guid
			Get
				Return _ITEMID
			End Get
			Set(ByVal value As Guid)
				_ITEMID = value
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

		Public Property IMAGEKEY() As String
			Get
				Return _IMAGEKEY
			End Get
			Set(ByVal value As String)
				_IMAGEKEY = value
			End Set
		End Property

		''' <summary>
		''' Gives a row with ITEMTYPE 0 and all string fields Nothing; the properties can then fill
		''' it in.
		''' </summary>
		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
			' The number passed (5) equals the last index read below, so a change to the column
			' layout must update both.
			DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, SimpleDataListOtherReferencesList.SpecId)
			' For a six-value row, index 0 goes through the Int32 converter and index 2 through
			' the Guid converter. Indexes 1, 3, 4 and 5 are stored unchanged.
			_ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
			_ITEMTYPENAME = dataListRowValues(1)
			_ITEMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
			_NAME = dataListRowValues(3)
			_DESCRIPTION = dataListRowValues(4)
			_IMAGEKEY = dataListRowValues(5)
		End Sub
	End Class

End Namespace
