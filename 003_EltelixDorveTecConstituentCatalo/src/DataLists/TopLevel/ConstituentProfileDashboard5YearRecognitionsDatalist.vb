' Loads the rows of one server-side data list, picked by a fixed Guid, and turns each returned
' string array into a typed row of yearly amounts plus currency display details. The static list
' class builds a DataListLoadRequest from a provider, optionally fills its Parameters from the
' filter class, and passes the request and a row factory delegate to DataListServices.GetListRows.
' That delegate calls the Friend row constructor, which converts every column by position, so the
' order of the server's values and the order of the assignments must stay aligned. The filter
' class contributes only the properties that hold a value.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Holds no instance state; its only data are the shared spec Guid and row factory, which are
    ''' set once when the type is first used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboard5YearRecognitionsDatalist

        Private Sub New()
            '
            '  This class provides static methods only,
            '  so a private constructor prevents instance creation.
            '
        End Sub

        ''' <summary>
        ''' CreateRequest and the row constructor's column check both read this same Guid, so
        ''' changing _specId retargets both at once.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Matches the DataListRowFactoryDelegate signature, so GetListRows can build rows through
        ''' the delegate without reaching the Friend constructor itself.
        ''' </summary>
        Private Shared Function CreateListRow(rowValues As String()) As ConstituentProfileDashboard5YearRecognitionsDatalistRow
            Return New ConstituentProfileDashboard5YearRecognitionsDatalistRow(rowValues)
        End Function

        ''' <summary>
        ''' Public so a caller can build the request, adjust it, and then pass it to the request
        ''' overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter leaves the request as CreateRequest built it. A filter whose three
        ''' properties are all unset still overwrites Parameters, with Nothing, because
        ''' BuildDataFormItemForFilter returns Nothing when it collects no values.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As ConstituentProfileDashboard5YearRecognitionsDatalistFilterData) As ConstituentProfileDashboard5YearRecognitionsDatalistRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If

            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Both overloads end here, handing GetListRows the shared delegate that builds one row per
        ''' returned value array.
        ''' </summary>
        Public Shared Function GetRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboard5YearRecognitionsDatalistRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Read through SpecId by both CreateRequest and the row constructor.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("7F3A9BBD-26A9-4E22-B0FF-DF81C0DA558C")
        ''' <summary>
        ''' Built once and reused for every call, which works because CreateListRow keeps no state
        ''' between rows.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As New Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboard5YearRecognitionsDatalistRow)(AddressOf CreateListRow)

    End Class

    ''' <summary>
    ''' A row made with the public parameterless constructor keeps the field defaults: Nothing for
    ''' the nullable date and the strings, and zero for the decimals and integers.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboard5YearRecognitionsDatalistRow

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Columns are read strictly by position, from the fiscal year at index 0 to the symbol
        ''' display setting at index 11, so a column added or moved on the server must be mirrored
        ''' here. The column count check runs before any value is read.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ConstituentProfileDashboard5YearRecognitionsDatalist.SpecId)

            ' The fiscal year arrives as a date string and is stored as a nullable Date, not as a
            ' year number.
            _FiscalYear = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
            _Gifts = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
            _Pledges = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
            _Payments = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
            _Writeoffs = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
            ' Number is converted with the integer converter, while the money columns around it
            ' use the decimal one.
            _Number = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
            _PledgeBalance = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
            _RecognitionTaxClaimAmount = DataListUtility.DataListStringValueToDec(dataListRowValues(7))
            ' The currency code and the symbol at index 10 are stored as the raw strings, with no
            ' conversion.
            _ISO4217 = dataListRowValues(8)
            ' DecimalDigits and SymbolDisplaySettingCode are kept beside the amounts, and the
            ' amounts are stored unrounded.
            _DecimalDigits = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
            _CurrencySymbol = dataListRowValues(10)
            _SymbolDisplaySettingCode = DataListUtility.DataListStringValueToInt(dataListRowValues(11))
        End Sub

        ''' <summary>
        ''' Each property is a plain get and set over its backing field with no checks, so values
        ''' set later are not kept consistent with the currency fields.
        ''' </summary>
        Public Property FiscalYear As Date?
            Get
                Return _FiscalYear
            End Get
            Set(value As Date?)
                _FiscalYear = value
            End Set
        End Property

        Public Property Gifts As Decimal
            Get
                Return _Gifts
            End Get
            Set(value As Decimal)
                _Gifts = value
            End Set
        End Property

        Public Property Pledges As Decimal
            Get
                Return _Pledges
            End Get
            Set(value As Decimal)
                _Pledges = value
            End Set
        End Property

        Public Property Payments As Decimal
            Get
                Return _Payments
            End Get
            Set(value As Decimal)
                _Payments = value
            End Set
        End Property

        Public Property Writeoffs As Decimal
            Get
                Return _Writeoffs
            End Get
            Set(value As Decimal)
                _Writeoffs = value
            End Set
        End Property

        Public Property Number As Integer
            Get
                Return _Number
            End Get
            Set(value As Integer)
                _Number = value
            End Set
        End Property

        Public Property PledgeBalance As Decimal
            Get
                Return _PledgeBalance
            End Get
            Set(value As Decimal)
                _PledgeBalance = value
            End Set
        End Property

        Public Property RecognitionTaxClaimAmount As Decimal
            Get
                Return _RecognitionTaxClaimAmount
            End Get
            Set(value As Decimal)
                _RecognitionTaxClaimAmount = value
            End Set
        End Property

        Public Property ISO4217 As [String]
            Get
                Return _ISO4217
            End Get
            Set(value As [String])
                _ISO4217 = value
            End Set
        End Property

        Public Property DecimalDigits As Integer
            Get
                Return _DecimalDigits
            End Get
            Set(value As Integer)
                _DecimalDigits = value
            End Set
        End Property

        Public Property CurrencySymbol As [String]
            Get
                Return _CurrencySymbol
            End Get
            Set(value As [String])
                _CurrencySymbol = value
            End Set
        End Property

        Public Property SymbolDisplaySettingCode As Integer
            Get
                Return _SymbolDisplaySettingCode
            End Get
            Set(value As Integer)
                _SymbolDisplaySettingCode = value
            End Set
        End Property

        ''' <summary>
        ''' Backing fields in column order; only the constructor that takes the values array fills
        ''' them from server data.
        ''' </summary>
        Private _FiscalYear As Date?
        Private _Gifts As Decimal
        Private _Pledges As Decimal
        Private _Payments As Decimal
        Private _Writeoffs As Decimal
        Private _Number As Integer
        Private _PledgeBalance As Decimal
        Private _RecognitionTaxClaimAmount As Decimal
        Private _ISO4217 As [String]
        Private _DecimalDigits As Integer
        Private _CurrencySymbol As [String]
        Private _SymbolDisplaySettingCode As Integer

    End Class

    ''' <summary>
    ''' Every property is nullable, so an unset property can be left out of the request instead of
    ''' sending a default such as False.
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboard5YearRecognitionsDatalistFilterData

        ''' <summary>
        ''' Each nullable is boxed into fieldValue, and a Nullable with no value boxes to Nothing,
        ''' so SetValueIfNotNull is handed Nothing for every unset property. For example, with only
        ''' CONSTITUENTID set, ISVISIBLE and CURRENCYCODE both reach SetValueIfNotNull as Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As New DataFormItem()
            Dim fieldValue As Object = Nothing

            fieldValue = Me.CONSTITUENTID
            filter.SetValueIfNotNull("CONSTITUENTID", fieldValue)

            fieldValue = Me.ISVISIBLE
            filter.SetValueIfNotNull("ISVISIBLE", fieldValue)

            fieldValue = Me.CURRENCYCODE
            filter.SetValueIfNotNull("CURRENCYCODE", fieldValue)

            ' An item with no stored values becomes Nothing, so the request receives no parameter
            ' set at all rather than an empty one.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If

            Return filter
        End Function

        Public Property CONSTITUENTID As Guid?
        Public Property ISVISIBLE As Boolean?
        ''' <summary>
        ''' Unlike the other filters in this folder, the currency filter here is a nullable Byte.
        ''' </summary>
        Public Property CURRENCYCODE As Byte?

    End Class

End Namespace
