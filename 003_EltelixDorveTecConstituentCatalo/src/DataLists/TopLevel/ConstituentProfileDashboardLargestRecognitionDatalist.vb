' Fetches the rows of a single data list keyed by SpecId and maps each string row to a typed row
' with four properties. GetRows can take filter data, which becomes the request's parameters, or a
' request the caller built with CreateRequest. Either way the request and the shared row factory
' go to DataListServices.GetListRows, which calls the factory once per row. Row values are read by
' fixed index, so their order must match the list's output columns.
#Region "Imports statements"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.TopLevel
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardLargestRecognitionDatalist

	''' <summary>
	''' Private so no instance is created; all members are Shared.
	''' </summary>
	Private Sub New()
	End Sub

	' Static properties

	Private Shared ReadOnly _specId As Guid
    'DataListOutputColumn DATE
    'DataListOutputColumn TYPE
    'DataListOutputColumn TOTALAMOUNT
    'DataListOutputColumn CONSTITUENTNAME
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

    'DataListOutputColumn DATE
    'DataListOutputColumn TYPE
    'DataListOutputColumn TOTALAMOUNT
    'DataListOutputColumn CONSTITUENTNAME
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardLargestRecognitionDatalistRow
		Return New ConstituentProfileDashboardLargestRecognitionDatalistRow(rowValues)
	End Function
	''' <summary>
	''' One delegate held for the type's lifetime; it connects GetListRows to the row constructor
	''' through CreateListRow.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardLargestRecognitionDatalistRow) = AddressOf CreateListRow

	''' <summary>
	''' Returned unfiltered, so a caller can set Parameters or other fields before calling the
	''' request-based GetRows.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardLargestRecognitionDatalistFilterData) As ConstituentProfileDashboardLargestRecognitionDatalistRow()
		Dim req As DataListLoadRequest = CreateRequest(provider)
		' A filter whose properties are all unset yields Nothing, so Parameters is cleared even
		' though a filter object was passed.
		If filter IsNot Nothing Then
			req.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, req)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardLargestRecognitionDatalistRow()
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardLargestRecognitionDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function

End Class

<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardLargestRecognitionDatalistRow

    ''' <summary>
    ''' Bracketed because Date is a keyword; nullable, so a missing date can stay empty.
    ''' </summary>
    Public Property [DATE]() As Nullable(Of Date)

    Public Property [TYPE]() As String

    Public Property TOTALAMOUNT() As Decimal

    Public Property CONSTITUENTNAME() As String

    ''' <summary>
    ''' Creates an empty row with default values, separate from the Friend constructor used while
    ''' loading.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Validates the array against this spec's column count, then assigns backing fields by index:
    ''' 0 is parsed to a date, 2 to Decimal, and 1 and 3 are kept as strings.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
        DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileDashboardLargestRecognitionDatalist.SpecId)
        'DataListOutputColumn DATE
        Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
        'DataListOutputColumn TYPE
        Me._TYPE = dataListRowValues(1)
        'DataListOutputColumn TOTALAMOUNT
        Me._TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
        'DataListOutputColumn CONSTITUENTNAME
        Me._CONSTITUENTNAME = dataListRowValues(3)
    End Sub

End Class

<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardLargestRecognitionDatalistFilterData

    Public Property CONSTITUENTID() As Nullable(Of Guid)

    Public Property ISVISIBLE() As Nullable(Of Boolean)

    Public Property SELECTEDCURRENCYID() As Nullable(Of Guid)

    ''' <summary>
    ''' Boxing each Nullable into an Object gives Nothing for an unset value, which
    ''' SetValueIfNotNull then leaves out. If all three are unset, nothing is added and the method
    ''' returns Nothing instead of an empty item.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim fldValue As New DataFormItem()
        Dim tempValueHolder As Object = Nothing
        tempValueHolder = Me.CONSTITUENTID
        fldValue.SetValueIfNotNull("CONSTITUENTID", tempValueHolder)
        tempValueHolder = Me.ISVISIBLE
        fldValue.SetValueIfNotNull("ISVISIBLE", tempValueHolder)
        tempValueHolder = Me.SELECTEDCURRENCYID
        fldValue.SetValueIfNotNull("SELECTEDCURRENCYID", tempValueHolder)
        If fldValue.Values Is Nothing OrElse fldValue.Values.Count = 0 Then
            Return Nothing
        Else
            Return fldValue
        End If


    End Function
End Class
End Namespace
