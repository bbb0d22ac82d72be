' Fetches one data list through a DorveTec web service provider, filtered by an optional
' constituent id and visibility flag. It builds a typed row from each string array, holding a
' name, plan, status and two fuzzy dates. GetRows with a filter builds the request, attaches the
' filter's DataFormItem and defers to the request-based overload, the only place the shared row
' factory is used.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTypesDatalistFilterData
  ' The id of the constituent.
	Property CONSTITUENTID As Guid?

  ' Visibility option.
	Property ISVISIBLE As Boolean?

	Friend Function BuildDataFormItemForFilter()As DataFormItem
		Dim dfi As New DataFormItem()
		Dim value As Object = Nothing
		value = CONSTITUENTID
		dfi.SetValueIfNotNull("CONSTITUENTID", value)

		value = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", value)


    ' The Values check runs after both fields are set, so Nothing is returned only when neither of
    ' them was stored.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then Return Nothing
		Return dfi
	 End Function

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTypesDatalistRow

	Property NAME As String

	Property SCREENPLAN As String

	''' <summary>
	''' The brackets make STATUS an escaped identifier; callers still refer to it as STATUS.
	''' </summary>
	Property [STATUS] As String

	Property STARTDATE As FuzzyDate

	Property ENDDATE As FuzzyDate

	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 4
    ' The column check uses the list's SpecId, the same id CreateRequest sends, so the rows and
    ' the request refer to one list.
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardVolunteerTypesDatalist.SpecId)

    NAME = dataListRowValues(0)
    SCREENPLAN = dataListRowValues(1)
    [STATUS] = dataListRowValues(2)
    ' Positions 3 and 4 go through the FuzzyDate converter, while positions 0 to 2 are copied as
    ' text.
    STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(3))
    ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(4))

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileDashboardVolunteerTypesDatalist
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As Guid
	''' <summary>
	''' Created once for the type; GetListRows receives it to build rows through CreateListRow.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerTypesDatalistRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardVolunteerTypesDatalistRow
		Return New ConstituentProfileDashboardVolunteerTypesDatalistRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerTypesDatalistFilterData) As ConstituentProfileDashboardVolunteerTypesDatalistRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	''' <summary>
	''' Callers holding a request from CreateRequest can set its parameters themselves and call this
	''' overload directly.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardVolunteerTypesDatalistRow()
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
