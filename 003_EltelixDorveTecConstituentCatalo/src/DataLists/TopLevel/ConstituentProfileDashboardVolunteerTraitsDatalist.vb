' Requests one data list through a DorveTec web service provider and maps each returned string
' array to a typed traits row. The filter class packs the constituent id and visibility flag into
' a DataFormItem for the request, and the row class converts the positional values. The shared
' list class ties them together under its spec id, with a delegate to CreateListRow as the row
' factory.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTraitsDatalistFilterData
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


    ' Returning Nothing when nothing was stored means a filter with both properties unset yields a
    ' request whose parameters are Nothing, not an empty item.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then Return Nothing
		Return dfi
	 End Function

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTraitsDatalistRow

	Property TRAITTYPE As String

	Property DESCRIPTION As String

	Property NUMBER As String

	Property SKILLLEVEL As String

	Property EXPIRESON As Date?

	Property VERIFIED As Boolean

	''' <summary>
	''' Needed because the Friend constructor below would otherwise leave the class with no public
	''' way to be created.
	''' </summary>
	Sub New()
	End Sub

	Friend Sub New(dataListRowValues As String())
    Const COLUMN_COUNT As Integer = 5
    DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardVolunteerTraitsDatalist.SpecId)

    ' Positions 0 to 5 are read in this order. The first four stay text, position 4 becomes a
    ' nullable date and position 5 a plain Boolean, so VERIFIED holds True or False rather than
    ' Nothing.
    TRAITTYPE = dataListRowValues(0)
    DESCRIPTION = dataListRowValues(1)
    NUMBER = dataListRowValues(2)
    SKILLLEVEL = dataListRowValues(3)
    EXPIRESON = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
    VERIFIED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))

	End Sub


End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentProfileDashboardVolunteerTraitsDatalist
  Private Sub New()
  End Sub

	Private Shared ReadOnly _specId As Guid
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardVolunteerTraitsDatalistRow) = AddressOf CreateListRow

	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardVolunteerTraitsDatalistRow
		Return New ConstituentProfileDashboardVolunteerTraitsDatalistRow(rowValues)
	End Function

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardVolunteerTraitsDatalistFilterData) As ConstituentProfileDashboardVolunteerTraitsDatalistRow()
		Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' A Nothing filter skips this step, so the request goes out with whatever parameters
		' CreateRequest set.
		If filter IsNot Nothing Then
			request.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, request)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardVolunteerTraitsDatalistRow()
		Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
	End Function
End Class

End Namespace
