' Reads a data list through a DorveTec web service provider and converts each string array into a
' row with a name, role description, two nullable dates and a site. A caller may pass a filter of
' constituent id and visibility, which becomes the request parameters, or prepare the request from
' CreateRequest. The request-based GetRows does the fetch with the shared row factory.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileProspectTeamHistoryDataListFilterData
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


    ' An item with no values is dropped as Nothing, so the request carries Nothing for its
    ' parameters.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then Return Nothing
		Return dfi
	 End Function

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileProspectTeamHistoryDataListRow

	Property NAME As String

	Property ROLEDESCRIPTION As String

	Property DATEFROM As Date?

	Property DATETO As Date?

	Property POSITIONSITE As String

	''' <summary>
	''' Kept public since the Friend constructor would otherwise be the only one.
	''' </summary>
	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 4
    ' The row depends on the server's column order. Positions 0 and 1 are text, 2 and 3 go through
    ' the date converter into Date?, and position 4 is the site text.
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileProspectTeamHistoryDataList.SpecId)

    NAME = dataListRowValues(0)
    ROLEDESCRIPTION = dataListRowValues(1)
    DATEFROM = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
    DATETO = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
    POSITIONSITE = dataListRowValues(4)

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileProspectTeamHistoryDataList
  ''' <summary>
  ''' The private constructor stops instances, leaving only the Shared members to use.
  ''' </summary>
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As Guid
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileProspectTeamHistoryDataListRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileProspectTeamHistoryDataListRow
		Return New ConstituentProfileProspectTeamHistoryDataListRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>
	''' The request must be built first, since the filter's parameters are written onto that request
	''' object.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileProspectTeamHistoryDataListFilterData) As ConstituentProfileProspectTeamHistoryDataListRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileProspectTeamHistoryDataListRow()
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
