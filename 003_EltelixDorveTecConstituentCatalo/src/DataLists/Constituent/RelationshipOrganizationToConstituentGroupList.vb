' Loads the relationship rows of one context record, each flagged as group or household, into
' typed objects. GetRows rejects a missing record ID, builds a request for this list's SpecId, and
' attaches filter parameters when a filter is given. It then passes the request to the second
' overload, which loads rows through DataListServices. The shared factory delegate hands each
' returned string array to the row constructor, which checks the column count and converts each
' position.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Diagnostics

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToConstituentGroupList

		Private Sub New()
		End Sub

		''' <summary>
		''' CreateRequest and the row constructor's column check both read this value, so they
		''' always refer to the same list.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("891f3b3b-e012-4aa4-8c27-6ce73637e452")
		''' <summary>
		''' Holds the reference to CreateListRow that GetListRows uses to build each row object.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of RelationshipOrganizationToConstituentGroupListRow)(AddressOf CreateListRow)

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipOrganizationToConstituentGroupListRow
			Return New RelationshipOrganizationToConstituentGroupListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' For example, recordID "" throws. A filter with only ONLYCURRENT = False still sends that
		''' value, because False is a set value and not Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipOrganizationToConstituentGroupListFilterData) As RelationshipOrganizationToConstituentGroupListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If

			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If

			Return GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipOrganizationToConstituentGroupListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToConstituentGroupListRow

		Public Property ID() As Guid
		Public Property ReciprocalID() As Guid
		Public Property Relationship() As String
		Public Property Name() As String
		Public Property Start_date() As DateTime?
		Public Property End_date() As DateTime?
		Public Property ISGROUP() As Boolean
		Public Property ISHOUSEHOLD() As Boolean

		Public Sub New()
    End Sub

    ''' <summary>
    ''' Eight slots are read, at indexes 0 to 7. ISGROUP and ISHOUSEHOLD come from the last two
    ''' positions, so any change in the server's column order has to be mirrored here.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RelationshipOrganizationToConstituentGroupList.SpecId)

      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.ReciprocalID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      Me.Relationship = dataListRowValues(2)
      Me.Name = dataListRowValues(3)
      Me.Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
      Me.End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
      Me.ISGROUP = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      Me.ISHOUSEHOLD = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
    End Sub

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToConstituentGroupListFilterData

		<DebuggerNonUserCode()> Public Sub New()
		End Sub

		Public Property ONLYCURRENT() As Boolean?

		Public Property RECIPROCALTYPECODEID() As Guid?

		''' <summary>
		''' Returning Nothing for an empty item makes GetRows set Parameters to Nothing rather than
		''' send an empty parameter set.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim theDataFormItem As New DataFormItem

      Dim theFilterValue As Object = Nothing
			theFilterValue = Me.ONLYCURRENT
      theDataFormItem.SetValueIfNotNull("ONLYCURRENT", theFilterValue)

			theFilterValue = Me.RECIPROCALTYPECODEID
      theDataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", theFilterValue)

      If theDataFormItem.Values Is Nothing OrElse theDataFormItem.Values.Count = 0 Then
        Return Nothing
      End If

      Return theDataFormItem
    End Function

	End Class

End Namespace
