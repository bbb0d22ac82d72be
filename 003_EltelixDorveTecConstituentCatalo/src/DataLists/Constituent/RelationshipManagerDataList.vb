' Fetches the rows of a manager data list for one context record; each row holds an ID and a
' fundraiser text. GetRows checks the record ID and builds a request for this list's SpecId. It
' then leaves row loading to DataListServices, using a shared factory that calls the row
' constructor. There is no filter type, so the record ID is the only input.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipManagerDataList

		Private Sub New()
		End Sub

		Private Shared ReadOnly _specId As New Guid("d89daf0e-23b1-4822-a9a9-3bf04ed231e4")
		Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of RelationshipManagerDataListRow)(AddressOf CreateListRow)

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipManagerDataListRow
			Return New RelationshipManagerDataListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Throws ArgumentException on an empty or Nothing recordID, before a request is created.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipManagerDataListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If

			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			Return GetRows(provider, request)
		End Function

		''' <summary>
		''' Lets callers set other request fields before loading.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipManagerDataListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipManagerDataListRow

		Public Property ID() As Guid
		Public Property FUNDRAISER() As String

		Public Sub New()
    End Sub

    ''' <summary>
    ''' Only two slots are read: index 0 converted to a Guid, and index 1 kept as plain text.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, RelationshipManagerDataList.SpecId)

      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.FUNDRAISER = dataListRowValues(1)
    End Sub

	End Class

End Namespace
