' Retrieves one data list through a DorveTec web service provider and converts each returned
' string array into a row of type, name, two fuzzy dates, institution and award. The filter class
' turns its two nullable properties into the request's DataFormItem. The list class joins request
' creation, parameters and the shared row factory, so callers need only a provider and an optional
' filter.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileEducationalInvolvementDataListFilterData
  ' The id of the constituent.
	Property CONSTITUENTID As Guid?

  ' Visibility option.
	Property ISVISIBLE As Boolean?

	Friend Function BuildDataFormItemForFilter()As DataFormItem
		Dim dfi As New DataFormItem()
		Dim value As Object = Nothing
		' Both nullable properties are boxed in turn into the same Object variable, so each unset
		' one is passed as Nothing.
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
Public NotInheritable Class ConstituentProfileEducationalInvolvementDataListRow

	Property TYPE As String

	Property NAME As String

	Property DATEFROM As FuzzyDate

	Property DATETO As FuzzyDate

	Property INSTITUTION As String

	Property AWARD As String

	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 5
    ' Text and dates alternate by position here, six reads in all: 0 and 1 text, 2 and 3 fuzzy
    ' dates, 4 and 5 text again. A reordered server column would land in the wrong property.
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileEducationalInvolvementDataList.SpecId)

    TYPE = dataListRowValues(0)
    NAME = dataListRowValues(1)
    DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(2))
    DATETO = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(3))
    INSTITUTION = dataListRowValues(4)
    AWARD = dataListRowValues(5)

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileEducationalInvolvementDataList
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As Guid
	''' <summary>
	''' Shared and read-only, so every call to GetRows hands GetListRows the same delegate.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileEducationalInvolvementDataListRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileEducationalInvolvementDataListRow
		Return New ConstituentProfileEducationalInvolvementDataListRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileEducationalInvolvementDataListFilterData) As ConstituentProfileEducationalInvolvementDataListRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		If filter IsNot Nothing Then
			' The filter's result replaces any parameters CreateRequest set, and it replaces them
			' with Nothing when the filter holds no values.
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileEducationalInvolvementDataListRow()
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
