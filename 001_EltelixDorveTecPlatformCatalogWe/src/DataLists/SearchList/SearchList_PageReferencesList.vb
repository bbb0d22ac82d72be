' Loads a data list for one context record and exposes each returned row as an object with an id
' and four string fields. The list class combines its SpecId, a request builder and a shared row
' factory. GetListRows then uses these to run the request and convert each string array. The row
' constructor relies on column positions alone, so those positions tie this code to the list's
' output.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataFormConfiguration

Namespace DataLists.SearchList

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListPageReferencesList

		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Shared factory reference passed to GetListRows; it forwards each row's values to the
		''' Friend constructor.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListPageReferencesListRow) = AddressOf CreateListRow

		''' <summary>
		''' Private, which keeps this class to Shared use only.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListPageReferencesListRow
			Return New SearchListPageReferencesListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SearchListPageReferencesListRow()
			' Null or empty input throws before the request is created, so no call to the service
			' is made for it.
			If (String.IsNullOrEmpty(recordID)) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListPageReferencesListRow()
			' This path trusts the request as given, including whatever ContextRecordID the caller
			' set or left unset.
			Return DataListServices.GetListRows(Of SearchListPageReferencesListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

	<Serializable()> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListPageReferencesListRow

		Private _ID As Guid
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _RECORDTYPE As String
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

		Public Property RECORDTYPE() As String
			Get
				Return _RECORDTYPE
			End Get
			Set(ByVal value As String)
				_RECORDTYPE = value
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
			' Passes 4, the same as the last index read below. Only column 0 is converted, to a
			' Guid; indexes 1 to 4 go straight into string fields.
			DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, SearchListPageReferencesList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_DESCRIPTION = dataListRowValues(2)
			_RECORDTYPE = dataListRowValues(3)
			_IMAGEKEY = dataListRowValues(4)
		End Sub
	End Class

End Namespace
