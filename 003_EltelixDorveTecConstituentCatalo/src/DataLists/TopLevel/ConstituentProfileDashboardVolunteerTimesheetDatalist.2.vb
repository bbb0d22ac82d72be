' Loads the rows of one data list through a DorveTec web service provider and turns each row of
' strings into a typed object. A caller either passes a filter, whose two optional values become
' request parameters, or adjusts a request from CreateRequest itself. Both routes meet in the
' request-based GetRows, which hands the shared row factory to DataListServices.GetListRows.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData

  ' The id of the constituent.
	Property CONSTITUENTID As Guid?

  ' Visibility option.
	Property ISVISIBLE As Boolean?

	Friend Function BuildDataFormItemForFilter()As DataFormItem
		Dim dfi As New DataFormItem()
		Dim value As Object = Nothing
		' Assigning a Guid? to an Object boxes it, so an unset id reaches SetValueIfNotNull as
		' Nothing, not as a default Guid.
		value = CONSTITUENTID
		dfi.SetValueIfNotNull("CONSTITUENTID", value)

		value = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", value)


    ' With no stored values the method returns Nothing rather than an empty item, and GetRows
    ' assigns that Nothing to the request parameters.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then Return Nothing
		Return dfi
	 End Function

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalistRow

  ' Represents the Job Name
	Property JOBNAME As String

	' Represents the Job Occurrence Name
	Property JOBOCCURRENCE As String

	' Represents the Hours Worked
	Property HOURSWORKED As Decimal

	' Represents the Start Date
	Property STARTDATE As Date?

	' Represents the End Date
	Property ENDDATE As Date?

	''' <summary>
	''' Declaring the Friend constructor removes the implicit parameterless one, so this empty
	''' constructor keeps a way to create a row whose properties hold their defaults.
	''' </summary>
	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 4
    ' The fields below are read by position, 0 through 4, so the server's column order must match:
    ' two texts, then the hours as a Decimal, then two nullable dates.
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardVolunteerTimesheetDatalist.SpecId)

    JOBNAME = dataListRowValues(0)
    JOBOCCURRENCE = dataListRowValues(1)
    HOURSWORKED = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
    STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
    ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileDashboardVolunteerTimesheetDatalist
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As New System.Guid("f939903d-ffc0-4203-82bb-7308adc8a32b")
	''' <summary>
	''' Built once for the type and pointing at CreateListRow; it is the only factory passed to
	''' GetListRows.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerTimesheetDatalistRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow
		Return New ConstituentProfileDashboardVolunteerTimesheetDatalistRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerTimesheetDatalistFilterData) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Without a filter the request keeps the parameters CreateRequest gave it.
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardVolunteerTimesheetDatalistRow()
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
