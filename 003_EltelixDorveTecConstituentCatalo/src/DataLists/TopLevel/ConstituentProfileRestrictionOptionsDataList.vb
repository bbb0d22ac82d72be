' Fetches a data list of paired type and option names through a DorveTec web service provider,
' with an optional filter of constituent id and visibility. Each returned string array becomes a
' two-property row through the shared factory delegate. The filter overload of GetRows only
' prepares the request before handing it to the request overload.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileRestrictionOptionsDataListFilterData
  ' The id of the constituent.
	Property CONSTITUENTID As Guid?

  ' Visibility option.
	Property ISVISIBLE As Boolean?

	Friend Function BuildDataFormItemForFilter()As DataFormItem
		Dim dfi As New DataFormItem()
		Dim value As Object = Nothing
		' Boxing the Guid? into value turns an unset id into Nothing before SetValueIfNotNull sees
		' it.
		value = CONSTITUENTID
		dfi.SetValueIfNotNull("CONSTITUENTID", value)

		value = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", value)


    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then Return Nothing
		Return dfi
	 End Function

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileRestrictionOptionsDataListRow

	Property EVENTRESTRICTIONTYPENAME As String

	Property EVENTRESTRICTIONOPTIONNAME As String

	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 1
    ' After the check, positions 0 and 1 are copied as plain text with no conversion.
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileRestrictionOptionsDataList.SpecId)

    EVENTRESTRICTIONTYPENAME = dataListRowValues(0)
    EVENTRESTRICTIONOPTIONNAME = dataListRowValues(1)

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileRestrictionOptionsDataList
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As Guid
	''' <summary>
	''' CreateListRow is private, and this delegate is how GetListRows reaches it.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileRestrictionOptionsDataListRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileRestrictionOptionsDataListRow
		Return New ConstituentProfileRestrictionOptionsDataListRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileRestrictionOptionsDataListFilterData) As ConstituentProfileRestrictionOptionsDataListRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' When filter is Nothing this assignment is skipped. A filter with no values is different:
		' it sets the parameters to Nothing.
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileRestrictionOptionsDataListRow()
		' Returns the array GetListRows gives back for this request and factory.
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
