' Retrieves one server data list of named revenue totals with date ranges and turns each raw row
' into a typed object. Control runs from GetRows through CreateRequest, which sets the fixed spec
' Guid; then the filter, when given, supplies the Parameters; then GetListRows calls the private
' CreateListRow delegate for each row. The row constructor reads the columns by position, and the
' filter sends only the constituent, visibility and selected-currency values that are set.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Shared members only, with no per-instance data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist

        Private Sub New()
            '
            '  This class provides static methods only,
            '  so a private constructor prevents instance creation.
            '
        End Sub

        ''' <summary>
        ''' The row constructor's column check uses the same Guid as the load request.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Wraps the Friend constructor for use as the row factory delegate.
        ''' </summary>
        Private Shared Function CreateListRow(rowValues As String()) As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow
            Return New ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A supplied filter always replaces Parameters, with Nothing when none of its three
        ''' properties is set.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData) As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Each raw row is turned into an object by the shared delegate inside GetListRows.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

        Private Shared ReadOnly _specId As New Guid("94DF3019-7DE1-4752-B273-3BDE3EC975D3")
        Private Shared ReadOnly _rowFactoryDelegate As New Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow)(AddressOf CreateListRow)

    End Class

    ''' <summary>
    ''' Rows built with New() keep NAME Nothing, both sums zero and both dates Nothing.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistRow

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Five columns are read, at indexes 0 to 4, after the column count check.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalist.SpecId)

            _NAME = dataListRowValues(0)
            _REVENUESUM = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
            ' The revenue count goes through the decimal converter and is stored as Decimal, so a
            ' caller who needs an integer must convert it.
            _REVENUECOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
            ' DATEFROM and DATETO are nullable Dates, so either end of the range may hold no
            ' value.
            _DATEFROM = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
            _DATETO = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
        End Sub

        Public Property NAME As [String]
            Get
                Return _NAME
            End Get
            Set(value As [String])
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Like every property here, this is a plain wrapper over its field.
        ''' </summary>
        Public Property REVENUESUM As Decimal
            Get
                Return _REVENUESUM
            End Get
            Set(value As Decimal)
                _REVENUESUM = value
            End Set
        End Property

        Public Property REVENUECOUNT As Decimal
            Get
                Return _REVENUECOUNT
            End Get
            Set(value As Decimal)
                _REVENUECOUNT = value
            End Set
        End Property

        Public Property DATEFROM As Date?
            Get
                Return _DATEFROM
            End Get
            Set(value As Date?)
                _DATEFROM = value
            End Set
        End Property

        Public Property DATETO As Date?
            Get
                Return _DATETO
            End Get
            Set(value As Date?)
                _DATETO = value
            End Set
        End Property

        ''' <summary>
        ''' Fields in column order, set from server data only by the Friend constructor.
        ''' </summary>
        Private _NAME As [String]
        Private _REVENUESUM As Decimal
        Private _REVENUECOUNT As Decimal
        Private _DATEFROM As Date?
        Private _DATETO As Date?

    End Class

    ''' <summary>
    ''' The currency filter here is a Guid, unlike the Byte currency code filter of the five-year
    ''' list.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardAssociatedGroupsGivingSummaryDatalistFilterData

        ''' <summary>
        ''' Each property is boxed into fieldValue; an unset property arrives at SetValueIfNotNull
        ''' as Nothing. For example, with CONSTITUENTID and SELECTEDCURRENCYID set and ISVISIBLE
        ''' unset, ISVISIBLE is the one passed as Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As New DataFormItem()
            Dim fieldValue As Object = Nothing

            fieldValue = Me.CONSTITUENTID
            filter.SetValueIfNotNull("CONSTITUENTID", fieldValue)

            fieldValue = Me.ISVISIBLE
            filter.SetValueIfNotNull("ISVISIBLE", fieldValue)

            fieldValue = Me.SELECTEDCURRENCYID
            filter.SetValueIfNotNull("SELECTEDCURRENCYID", fieldValue)

            ' Returning Nothing here, rather than an empty item, means GetRows stores Nothing in
            ' Parameters.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If

            Return filter
        End Function

        Public Property CONSTITUENTID As Guid?
        Public Property ISVISIBLE As Boolean?
        Public Property SELECTEDCURRENCYID As Guid?

    End Class

End Namespace
