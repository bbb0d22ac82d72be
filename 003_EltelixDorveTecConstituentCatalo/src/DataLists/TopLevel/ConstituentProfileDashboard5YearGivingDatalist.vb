Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileDashboard5YearGivingDatalist

        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("{b4415e65-fb51-49dd-b090-634c7e443c93}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboard5YearGivingDatalistRow) = New DataListRowFactoryDelegate(Of ConstituentProfileDashboard5YearGivingDatalistRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileDashboard5YearGivingDatalistRow
            Return New ConstituentProfileDashboard5YearGivingDatalistRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' If filter is Nothing, or all three of its values are unset, no parameters are sent and
        ''' the list loads unfiltered.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboard5YearGivingDatalistFilterData) As ConstituentProfileDashboard5YearGivingDatalistRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function


        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboard5YearGivingDatalistRow()
            Return DataListServices.GetListRows(Of ConstituentProfileDashboard5YearGivingDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    ''' <summary>
    ''' Each row holds the totals and the currency settings for the fiscal year in FiscalYear.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileDashboard5YearGivingDatalistRow
        'All private members.
        Private _FiscalYear As Nullable(Of Date)
        Private _Gifts As Decimal
        Private _Pledges As Decimal
        Private _Payments As Decimal
        Private _Writeoffs As Decimal
        Private _Number As Integer
        Private _PledgeBalance As Decimal
        Private _TaxClaimAmount As Decimal
        Private _ISO4217 As String
        Private _DecimalDigits As Integer
        Private _CurrencySymbol As String
        Private _SymbolDisplaySettingCode As Integer

        ''' <summary>
        ''' The fiscal year
        ''' </summary>
        Public Property FiscalYear() As Nullable(Of Date)
            Get
                Return _FiscalYear
            End Get
            Set(ByVal value As Nullable(Of Date))
                _FiscalYear = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of the gifts for the constituent in the given fiscal year
        ''' </summary>
        Public Property Gifts() As Decimal
            Get
                Return _Gifts
            End Get
            Set(ByVal value As Decimal)
                _Gifts = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of the pledges for the constituent for the given fiscal year
        ''' </summary>
        Public Property Pledges() As Decimal
            Get
                Return _Pledges
            End Get
            Set(ByVal value As Decimal)
                _Pledges = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of all gift payments for the constituent in the given fiscal year
        ''' </summary>
        Public Property Payments() As Decimal
            Get
                Return _Payments
            End Get
            Set(ByVal value As Decimal)
                _Payments = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of write-offs for the constituent for the given fiscal year
        ''' </summary>
        Public Property Writeoffs() As Decimal
            Get
                Return _Writeoffs
            End Get
            Set(ByVal value As Decimal)
                _Writeoffs = value
            End Set
        End Property

        ''' <summary>
        ''' The number of gifts for the constituent in the given fiscal year
        ''' </summary>
        Public Property Number() As Integer
            Get
                Return _Number
            End Get
            Set(ByVal value As Integer)
                _Number = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of the pledge balance for the constituent for the given fiscal year
        ''' </summary>
        Public Property PledgeBalance() As Decimal
            Get
                Return _PledgeBalance
            End Get
            Set(ByVal value As Decimal)
                _PledgeBalance = value
            End Set
        End Property

        ''' <summary>
        ''' The sum of the tax claim amount for the constituent for the given fiscal year
        ''' </summary>
        Public Property TaxClaimAmount() As Decimal
            Get
                Return _TaxClaimAmount
            End Get
            Set(ByVal value As Decimal)
                _TaxClaimAmount = value
            End Set
        End Property

        ''' <summary>
        ''' The currency code in terms of an ISO-4217 standard. For example, USD, EUR, etc.
        ''' </summary>
        Public Property ISO4217() As String
            Get
                Return _ISO4217
            End Get
            Set(ByVal value As String)
                _ISO4217 = value
            End Set
        End Property

        ''' <summary>
        ''' The number of decimal digits for the currency.
        ''' </summary>
        Public Property DecimalDigits() As Integer
            Get
                Return _DecimalDigits
            End Get
            Set(ByVal value As Integer)
                _DecimalDigits = value
            End Set
        End Property

        ''' <summary>
        ''' The currency type that describes what currency symbol is appropriate to use for the currency.
        ''' </summary>
        Public Property CurrencySymbol() As String
            Get
                Return _CurrencySymbol
            End Get
            Set(ByVal value As String)
                _CurrencySymbol = value
            End Set
        End Property

        ''' <summary>
        ''' The type of currency symbol display setting to be used.
        ''' </summary>
        Public Property SymbolDisplaySettingCode() As Integer
            Get
                Return _SymbolDisplaySettingCode
            End Get
            Set(ByVal value As Integer)
                _SymbolDisplaySettingCode = value
            End Set
        End Property


        ''' <summary>
        ''' Lets callers build a row by hand. FiscalYear then has no value, amounts and counts stay
        ''' 0, and strings stay Nothing.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Reads indexes 0 through 11, which is twelve values. The 11 passed is the highest
            ' index read. Change both together when a column is added or moved.
            DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ConstituentProfileDashboard5YearGivingDatalist.SpecId)

            ' The columns are in this order: 0 is the fiscal year. 1 to 4 are gifts, pledges,
            ' payments and write-offs. 5 is the gift count. 6 and 7 are the pledge balance and the
            ' tax claim. 8 to 11 are the currency code, decimal digits, symbol and display
            ' setting. Moving one column in the list output shifts every value after it.
            _FiscalYear = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
            _Gifts = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
            _Pledges = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
            _Payments = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
            _Writeoffs = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
            ' Number is a count, not an amount, so it uses the Integer conversion. Its neighbours
            ' use the Decimal conversion.
            _Number = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
            _PledgeBalance = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
            _TaxClaimAmount = DataListUtility.DataListStringValueToDec(dataListRowValues(7))
            ' The currency columns come with each row, so every row carries its own currency code,
            ' decimal digits, symbol and display setting.
            _ISO4217 = dataListRowValues(8)
            _DecimalDigits = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
            _CurrencySymbol = dataListRowValues(10)
            _SymbolDisplaySettingCode = DataListUtility.DataListStringValueToInt(dataListRowValues(11))
        End Sub


    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileDashboard5YearGivingDatalistFilterData


        ''' <summary>
        ''' Constituent id
        ''' </summary>
        Public Property CONSTITUENTID() As Nullable(Of Guid)
        ''' <summary>
        ''' Flag denoting whether or not it is visible on mobile
        ''' </summary>
        Public Property ISVISIBLE() As Nullable(Of Boolean)
        ''' <summary>
        ''' CURRENCYCODE is a Nullable(Of Byte), so only values 0 through 255 can be set.
        ''' </summary>
        Public Property CURRENCYCODE() As Nullable(Of Byte)


        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filterDataForm As DataFormItem = New DataFormItem()
            Dim datumAsObject As Object
            datumAsObject = Me.CONSTITUENTID
            filterDataForm.SetValueIfNotNull("CONSTITUENTID", datumAsObject)

            datumAsObject = Me.ISVISIBLE
            filterDataForm.SetValueIfNotNull("ISVISIBLE", datumAsObject)

            ' Each of the three values is sent only when set. If all three are unset, the check
            ' below returns Nothing.
            datumAsObject = Me.CURRENCYCODE
            filterDataForm.SetValueIfNotNull("CURRENCYCODE", datumAsObject)

            'Only return the filter if we actually have one or more values
            If filterDataForm.Values Is Nothing OrElse filterDataForm.Values.Count = 0 Then
                ' Returning Nothing rather than an empty form leaves the request unfiltered.
                Return Nothing
            End If
            Return filterDataForm
        End Function

    End Class

End Namespace
