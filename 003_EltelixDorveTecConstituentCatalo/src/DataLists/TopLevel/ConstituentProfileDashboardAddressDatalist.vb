' Fetches the address rows of one server data list and maps each returned string array onto a
' typed address row. The list class creates the load request for its fixed spec Guid, sets
' Parameters from the filter when one is given, and lets GetListRows build every row through the
' private CreateListRow delegate. The row constructor depends on the server returning its columns
' in the order it reads them, and the filter sends CONSTITUENTID and ISVISIBLE only when they are
' set.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Offers only shared members; the spec Guid and row delegate are its whole state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAddressDatalist

        Private Sub New()
            '
            '  This class provides static methods only,
            '  so a private constructor prevents instance creation.
            '
        End Sub

        ''' <summary>
        ''' Also passed to the column check in the row constructor, so requests and row parsing stay
        ''' tied to the same list.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Lets GetListRows reach the Friend constructor through a delegate.
        ''' </summary>
        Private Shared Function CreateListRow(rowValues As String()) As ConstituentProfileDashboardAddressDatalistRow
            Return New ConstituentProfileDashboardAddressDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Call this directly to change the request before handing it to the request overload of
        ''' GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' If every filter property is unset, Parameters is assigned Nothing; if the filter itself
        ''' is Nothing, Parameters is not touched.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As ConstituentProfileDashboardAddressDatalistFilterData) As ConstituentProfileDashboardAddressDatalistRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Row building is done by GetListRows through the shared delegate.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardAddressDatalistRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

        Private Shared ReadOnly _specId As New Guid("4DD456B7-7CCD-48F3-A9AE-61C20B38D86A")
        ''' <summary>
        ''' One delegate instance is shared by all calls.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As New Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardAddressDatalistRow)(AddressOf CreateListRow)

    End Class

    ''' <summary>
    ''' The parameterless constructor leaves every string Nothing and both historical dates Nothing.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAddressDatalistRow

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Columns are read by index from 0 to 7, and the column count check runs before any of
        ''' them.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentProfileDashboardAddressDatalist.SpecId)

            ' The type and the primary and send-mail flags are kept as raw strings, not converted
            ' to Boolean.
            _ADDRESSTYPE = dataListRowValues(0)
            _ISPRIMARY = dataListRowValues(1)
            _SENDMAIL = dataListRowValues(2)
            ' STARTDATE and ENDDATE become MonthDay values with no year, while the historical
            ' dates at indexes 6 and 7 become full nullable Dates.
            _STARTDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(3))
            _ENDDATE = DataListUtility.DataListStringValueToMonthDay(dataListRowValues(4))
            ' The address text is stored exactly as the server returns it.
            _ADDRESS = dataListRowValues(5)
            _HISTORICALSTARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            _HISTORICALENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
        End Sub

        ''' <summary>
        ''' The properties only pass values to and from their backing fields.
        ''' </summary>
        Public Property ADDRESSTYPE As [String]
            Get
                Return _ADDRESSTYPE
            End Get
            Set(value As [String])
                _ADDRESSTYPE = value
            End Set
        End Property

        Public Property ISPRIMARY As [String]
            Get
                Return _ISPRIMARY
            End Get
            Set(value As [String])
                _ISPRIMARY = value
            End Set
        End Property

        Public Property SENDMAIL As [String]
            Get
                Return _SENDMAIL
            End Get
            Set(value As [String])
                _SENDMAIL = value
            End Set
        End Property

        Public Property STARTDATE As MonthDay
            Get
                Return _STARTDATE
            End Get
            Set(value As MonthDay)
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE As MonthDay
            Get
                Return _ENDDATE
            End Get
            Set(value As MonthDay)
                _ENDDATE = value
            End Set
        End Property

        Public Property ADDRESS As [String]
            Get
                Return _ADDRESS
            End Get
            Set(value As [String])
                _ADDRESS = value
            End Set
        End Property

        Public Property HISTORICALSTARTDATE As Date?
            Get
                Return _HISTORICALSTARTDATE
            End Get
            Set(value As Date?)
                _HISTORICALSTARTDATE = value
            End Set
        End Property

        Public Property HISTORICALENDDATE As Date?
            Get
                Return _HISTORICALENDDATE
            End Get
            Set(value As Date?)
                _HISTORICALENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Backing fields in column order, filled from server data only by the Friend constructor.
        ''' </summary>
        Private _ADDRESSTYPE As [String]
        Private _ISPRIMARY As [String]
        Private _SENDMAIL As [String]
        Private _STARTDATE As MonthDay
        Private _ENDDATE As MonthDay
        Private _ADDRESS As [String]
        Private _HISTORICALSTARTDATE As Date?
        Private _HISTORICALENDDATE As Date?

    End Class

    ''' <summary>
    ''' Both properties are nullable, so a value that was never set is left out of the request.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAddressDatalistFilterData

        ''' <summary>
        ''' Boxing turns an unset Guid? or Boolean? into Nothing before SetValueIfNotNull sees it,
        ''' so a filter with only ISVISIBLE set gives SetValueIfNotNull Nothing for CONSTITUENTID.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As New DataFormItem()
            Dim fieldValue As Object = Nothing

            fieldValue = Me.CONSTITUENTID
            filter.SetValueIfNotNull("CONSTITUENTID", fieldValue)

            fieldValue = Me.ISVISIBLE
            filter.SetValueIfNotNull("ISVISIBLE", fieldValue)

            ' With nothing stored, Nothing is returned, and GetRows then leaves the request
            ' without parameters.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If

            Return filter
        End Function

        Public Property CONSTITUENTID As Guid?
        Public Property ISVISIBLE As Boolean?

    End Class

End Namespace
