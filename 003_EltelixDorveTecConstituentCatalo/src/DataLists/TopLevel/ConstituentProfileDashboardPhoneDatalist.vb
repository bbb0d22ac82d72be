' Loads the phone data list and maps each returned row of strings onto a typed phone row. GetRows
' builds a request for SpecId and, when a filter is given, sets the request parameters from it. It
' then calls DataListServices.GetListRows with the shared factory delegate, which runs the Friend
' row constructor once per row. That constructor converts the columns by position into strings, a
' Boolean, hour-minute times, nullable dates and month-day values. The filter type turns its
' optional constituent and visibility values into a DataFormItem, or into Nothing when neither is
' set.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPhoneDatalist

        ''' <summary>
        ''' Created at type initialization from the constant, before the delegate below. It serves
        ''' both CreateRequest and the column check in the row constructor.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid(Constants.DataListSpecIds.ConstituentProfileDashboardPhoneDatalist)
        ''' <summary>
        ''' A single shared delegate that GetListRows calls for every row's value array.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardPhoneDatalistRow) = AddressOf CreateListRow

        ' the use of a private constructor forces this class to be treated as a "static" class.
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Keeps parsing inside the row class by calling its Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboardPhoneDatalistRow
            Return New ConstituentProfileDashboardPhoneDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Gives a request bound only to SpecId. Callers who need custom parameters can set them
        ''' and use the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal filter As ConstituentProfileDashboardPhoneDatalistFilterData _
        ) As ConstituentProfileDashboardPhoneDatalistRow()

            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' When filter is Nothing, Parameters is left untouched. When the filter has nothing
            ' set, Parameters receives Nothing from BuildDataFormItemForFilter.
            If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter
            Return GetRows(provider, request)
        End Function

        Public Shared Function GetRows( _
            ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As ServiceProxy.DataListLoadRequest _
        ) As ConstituentProfileDashboardPhoneDatalistRow()

            ' The filter overload also finishes here, so every load goes through the shared
            ' factory.
            Return DataListServices.GetListRows( _
                Of ConstituentProfileDashboardPhoneDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), _
     GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPhoneDatalistRow

        ''' <summary>
        ''' A default row with Nothing strings and times, no dates, and DONOTCALL False. List output
        ''' rows come only from the Friend constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()

            ' Called before any column is read, with 9 as the count and SpecId to tie any failure
            ' to this list.
            DataListServices.ValidateDataListOutputColumnCount( _
                9, _
                dataListRowValues, _
                ConstituentProfileDashboardPhoneDatalist.SpecId)

            ' Columns are bound by position. Reordering the list's output would shift every field,
            ' so these indexes must follow the output order.
            _NUMBER = dataListRowValues(0)
            _TYPE = dataListRowValues(1)
            ' ISPRIMARY is stored as the raw string with no conversion, unlike DONOTCALL on the
            ' next line.
            _ISPRIMARY = dataListRowValues(2)
            _DONOTCALL = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            ' Positions 4 and 5 go through the hour-minute converter, positions 6 and 7 through
            ' the date converter, and positions 8 and 9 through the month-day converter.
            _STARTTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(4))
            _ENDTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(5))
            _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            _ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
            _SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(8))
            _SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(9))

        End Sub

        Private _NUMBER As String
        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As String)
                _NUMBER = value
            End Set
        End Property

        Private _TYPE As String
        Public Property TYPE() As String
            Get
                Return _TYPE
            End Get
            Set(ByVal value As String)
                _TYPE = value
            End Set
        End Property

        Private _ISPRIMARY As String
        Public Property ISPRIMARY() As String
            Get
                Return _ISPRIMARY
            End Get
            Set(ByVal value As String)
                _ISPRIMARY = value
            End Set
        End Property

        Private _DONOTCALL As Boolean
        Public Property DONOTCALL() As Boolean
            Get
                Return _DONOTCALL
            End Get
            Set(ByVal value As Boolean)
                _DONOTCALL = value
            End Set
        End Property

        Private _STARTTIME As HourMinute
        Public Property STARTTIME() As HourMinute
            Get
                Return _STARTTIME
            End Get
            Set(ByVal value As HourMinute)
                _STARTTIME = value
            End Set
        End Property

        Private _ENDTIME As HourMinute
        Public Property ENDTIME() As HourMinute
            Get
                Return _ENDTIME
            End Get
            Set(ByVal value As HourMinute)
                _ENDTIME = value
            End Set
        End Property

        Private _STARTDATE As System.Nullable(Of Date)
        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Private _ENDDATE As System.Nullable(Of Date)
        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property

        Private _SEASONALSTARTDATE As MonthDay
        Public Property SEASONALSTARTDATE() As MonthDay
            Get
                Return _SEASONALSTARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALSTARTDATE = value
            End Set
        End Property

        Private _SEASONALENDDATE As MonthDay
        Public Property SEASONALENDDATE() As MonthDay
            Get
                Return _SEASONALENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALENDDATE = value
            End Set
        End Property

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardPhoneDatalistFilterData

        <DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Private _CONSTITUENTID As System.Nullable(Of Guid)
        Public Property CONSTITUENTID() As System.Nullable(Of Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _CONSTITUENTID = value
            End Set
        End Property

        Private _ISVISIBLE As System.Nullable(Of Boolean)
        Public Property ISVISIBLE() As System.Nullable(Of Boolean)
            Get
                Return _ISVISIBLE
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISVISIBLE = value
            End Set
        End Property

        ''' <summary>
        ''' Collects only the filter values that are set. For example, with ISVISIBLE True and
        ''' CONSTITUENTID unset, only ISVISIBLE is passed on with a value.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim filterValues As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing

            ' An unset nullable boxes to Nothing when assigned to Object, so SetValueIfNotNull
            ' sees Nothing for it.
            value = CONSTITUENTID
            filterValues.SetValueIfNotNull( _
                "CONSTITUENTID", _
                value)

            value = ISVISIBLE
            filterValues.SetValueIfNotNull( _
                "ISVISIBLE", _
                value)

            ' An item with no values is reported as Nothing, so an unset filter sends no
            ' parameters.
            If (filterValues.Values Is Nothing) OrElse (filterValues.Values.Count = 0) Then
                Return Nothing
            Else
                Return filterValues
            End If

        End Function

    End Class

End Namespace
