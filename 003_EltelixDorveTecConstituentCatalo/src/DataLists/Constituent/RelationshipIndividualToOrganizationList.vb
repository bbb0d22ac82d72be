' Loads the organization relationships of one context record and returns them as typed rows. A
' caller either passes a record ID and an optional filter to GetRows, or builds and adjusts its
' own request through CreateRequest and hands it to the second overload. Both paths end in
' DataListServices.GetListRows, which receives the shared factory delegate that turns each
' returned string array into a row object. SpecId is used twice: to name the list in the request
' and to check each row's column count.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Diagnostics

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.Constituent

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipIndividualToOrganizationList

		''' <summary>
		''' The private constructor keeps the class from being instantiated; every member is Shared.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Fixed identifier of the server-side list. Changing it retargets both the request and the
		''' row column check.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("6d120877-89b5-477c-b3e4-5473bdef9bd3")
		''' <summary>
		''' Built once at type initialization, so every GetRows call reuses this delegate instead of
		''' creating a new one.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of RelationshipIndividualToOrganizationListRow)(AddressOf CreateListRow)

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipIndividualToOrganizationListRow
			Return New RelationshipIndividualToOrganizationListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' An empty or Nothing recordID throws before any request exists. If filter is Nothing,
		''' Parameters keeps what CreateRequest set. If a filter is passed with nothing set,
		''' Parameters is replaced with Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipIndividualToOrganizationListFilterData) As RelationshipIndividualToOrganizationListRow()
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
		''' Accepts a request the caller built or changed, so fields other than ContextRecordID and
		''' Parameters can be set first.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipIndividualToOrganizationListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function

	End Class

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipIndividualToOrganizationListRow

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
    ''' Twelve slots are read, at indexes 0 through 11. Contact_type and Position are kept as raw
    ''' text, and the other slots go through type conversion.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
      DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, RelationshipIndividualToOrganizationList.SpecId)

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

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipIndividualToOrganizationListFilterData

		<DebuggerNonUserCode()> Public Sub New()
		End Sub

		Public Property ONLYCURRENT() As Boolean?

		Public Property RECIPROCALTYPECODEID() As Guid?

		''' <summary>
		''' Because both properties are nullable, a filter with neither set yields Nothing, and the
		''' request then goes out with no parameters.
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
