' Loads a server-side data list for one context record and turns each returned row of strings into
' a typed row object. The list class is only an entry point of shared members: CreateRequest
' builds a load request for SpecId, GetRows fills in the context record and passes the request and
' a row factory to DataListServices, and the factory calls the row class's Friend constructor once
' per returned row. Columns are mapped by position, so their order here has to match the order the
' list returns them in.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SearchList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListDataFormReferencesList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Built once per type and handed to GetListRows, so the shared service can create rows of
		''' this type without knowing their constructor.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListDataFormReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private so the class cannot be instantiated; every member is Shared.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListDataFormReferencesListRow
			Return New SearchListDataFormReferencesListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SearchListDataFormReferencesListRow()
			' A null or empty recordID fails here, before any request is built or sent.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListDataFormReferencesListRow()
			' This overload skips the recordID check and sends the request as the caller prepared
			' it, so callers can adjust it after CreateRequest first.
			Return DataListServices.GetListRows(Of SearchListDataFormReferencesListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListDataFormReferencesListRow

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
			' The number passed (3) matches the last index read below, so adding or removing a
			' column means changing both together.
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, SearchListDataFormReferencesList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_DESCRIPTION = dataListRowValues(2)
			_RECORDTYPE = dataListRowValues(3)
		End Sub
	End Class

End Namespace
