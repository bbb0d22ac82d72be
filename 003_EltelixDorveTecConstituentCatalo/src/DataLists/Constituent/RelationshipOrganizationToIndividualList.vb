' Reads the individual relationships of one organization record into typed rows with contact,
' position and matching-gift fields. The list class holds a fixed SpecId and a shared factory
' delegate. GetRows validates the record ID, attaches the filter's parameters and forwards the
' request to DataListServices.GetListRows. Each returned string array becomes a row through the
' row constructor, which checks the column count first. This filter carries three optional values,
' the extra one being ONLYCONTACTS.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Diagnostics

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToIndividualList

		Private Sub New()
		End Sub

		''' <summary>
		''' Identifies the server-side list for both the load request and the column-count check.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("28e577b7-40a4-4ea6-bcc7-6af48adf5d4d")
		''' <summary>
		''' Created once and shared by all calls, so loading rows allocates no new delegate.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of RelationshipOrganizationToIndividualListRow)(AddressOf CreateListRow)

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipOrganizationToIndividualListRow
			Return New RelationshipOrganizationToIndividualListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Order matters: the recordID check runs first, so a bad ID never produces a request. The
		''' filter is then applied after ContextRecordID, and Parameters is overwritten only when a
		''' filter object is passed.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipOrganizationToIndividualListFilterData) As RelationshipOrganizationToIndividualListRow()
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

		''' <summary>
		''' Use this overload when the request needs changes beyond a record ID and filter.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipOrganizationToIndividualListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToIndividualListRow

		Public Property ID() As Guid
		Public Property ReciprocalID() As Guid
		Public Property Relationship() As String
		Public Property Name() As String
		Public Property Start_date() As DateTime?
		Public Property End_date() As DateTime?
		Public Property Contact() As Boolean
		Public Property Primary_contact() As Boolean
		Public Property Contact_type() As String
		Public Property Position() As String
		Public Property Primary_business() As Boolean
		Public Property Org_will_match_gifts() As Boolean

		Public Sub New()
    End Sub

    ''' <summary>
    ''' Twelve positional values, at indexes 0 to 11, fill the properties. Boolean columns such as
    ''' Contact and Primary_business go through DataListStringValueToBool.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, RelationshipOrganizationToIndividualList.SpecId)

      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.ReciprocalID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
      Me.Relationship = dataListRowValues(2)
      Me.Name = dataListRowValues(3)
      Me.Start_date = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
      Me.End_date = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
      Me.Contact = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
      Me.Primary_contact = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
      Me.Contact_type = dataListRowValues(8)
      Me.Position = dataListRowValues(9)
      Me.Primary_business = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
      Me.Org_will_match_gifts = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
    End Sub

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipOrganizationToIndividualListFilterData

		<DebuggerNonUserCode()> Public Sub New()
		End Sub

		Public Property ONLYCONTACTS() As Boolean?

		Public Property ONLYCURRENT() As Boolean?

		Public Property RECIPROCALTYPECODEID() As Guid?

		''' <summary>
		''' Each property needs its own pair of lines here, or it is never sent. For example,
		''' ONLYCONTACTS = True with the others unset gives an item with one value, and leaving all
		''' three unset returns Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
      Dim theDataFormItem As New DataFormItem

      Dim theFilterValue As Object = Nothing
			theFilterValue = Me.ONLYCONTACTS
      theDataFormItem.SetValueIfNotNull("ONLYCONTACTS", theFilterValue)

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
