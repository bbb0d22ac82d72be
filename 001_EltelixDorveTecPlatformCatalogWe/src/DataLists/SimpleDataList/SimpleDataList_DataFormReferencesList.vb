' Loads a data list for one context record and returns each row as an object with an id plus three
' string fields. The list class builds a request for its SpecId, sets the context record and
' passes the request with a shared factory to DataListServices. That service calls the row's
' Friend constructor for every row it returns. Because fields are read by position, the
' constructor's indexes must stay in line with the list's columns.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SimpleDataList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListDataFormReferencesList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Assigned in the type initializer and shared by all calls; GetListRows invokes it per
		''' row.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SimpleDataListDataFormReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, so callers use only the Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SimpleDataListDataFormReferencesListRow
			Return New SimpleDataListDataFormReferencesListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SimpleDataListDataFormReferencesListRow()
			' Throws ArgumentException for Nothing or "" before creating the request.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SimpleDataListDataFormReferencesListRow()
			' No checks happen here; the caller's request, including its ContextRecordID, is sent
			' as is.
			Return DataListServices.GetListRows(Of SimpleDataListDataFormReferencesListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListDataFormReferencesListRow

		Private _ID As Guid
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _RECORDTYPE As String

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

		Public Property RECORDTYPE() As String
			Get
				Return _RECORDTYPE
			End Get
			Set(ByVal value As String)
				_RECORDTYPE = value
			End Set
		End Property

		Public Sub New()
		End Sub

		Friend Sub New(ByVal dataListRowValues As String())
			' 3 is passed, and 3 is also the last index read below, so change both when the
			' columns change. Index 0 becomes a Guid, and indexes 1 to 3 stay strings.
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, SimpleDataListDataFormReferencesList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_DESCRIPTION = dataListRowValues(2)
			_RECORDTYPE = dataListRowValues(3)
		End Sub
	End Class

End Namespace
