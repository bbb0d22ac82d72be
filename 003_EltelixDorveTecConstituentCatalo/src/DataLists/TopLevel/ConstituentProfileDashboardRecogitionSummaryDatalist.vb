' Defines the typed row, the filter and the static loader for a recognition-summary data list. A
' caller either passes a filter object to GetRows, or builds a request with CreateRequest and
' calls the request overload directly. The filter overload creates a load request for SpecId,
' attaches the filter's DataFormItem as Parameters and forwards to the request overload. That
' overload hands the provider, the shared row factory and the request to
' DataListServices.GetListRows. The factory, CreateListRow, builds a row from a String array
' through the Friend constructor, which reads positions 0 to 22 and converts each to its declared
' type.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    '''<summary>Row for the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardRecogitionSummaryDatalistRow
        
        ''' <summary>
        ''' The count and year figures in columns 0 and 3 to 5 are plain Integer values converted
        ''' with DataListStringValueToInt.
        ''' </summary>
        Private _RECOGNITIONTOTALNUMBER As Integer
        
        ''' <summary>
        ''' Columns 1 and 2 each feed a Decimal total; _RECOGNITIONTOTALAMOUNT_HOUSEHOLD is read
        ''' from its own column, not computed from the constituent total here.
        ''' </summary>
        Private _RECOGNITIONTOTALAMOUNT As Decimal
        
        Private _RECOGNITIONTOTALAMOUNT_HOUSEHOLD As Decimal
        
        Private _RECOGNITIONTOTALYEARS As Integer
        
        Private _RECOGNITIONGIVENSINCEFISCALYEAR As Integer
        
        Private _RECOGNITIONCONSECUTIVEYEARS As Integer
        
        ''' <summary>
        ''' Columns 6 to 11 describe the first recognition in the order ID, RECORDID, DATE,
        ''' TYPECODE, TYPE, AMOUNT. Both Guid fields are non-nullable Guid, while the date is
        ''' Nullable(Of Date).
        ''' </summary>
        Private _RECOGNITIONFIRSTID As Global.System.Guid
        
        Private _RECOGNITIONFIRSTRECORDID As Global.System.Guid
        
        Private _RECOGNITIONFIRSTDATE As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' The type arrives twice, as a Byte code from column 9 and as a string from column 10;
        ''' each is read independently from its own column.
        ''' </summary>
        Private _RECOGNITIONFIRSTTYPECODE As Byte
        
        Private _RECOGNITIONFIRSTTYPE As String
        
        Private _RECOGNITIONFIRSTAMOUNT As Decimal
        
        ''' <summary>
        ''' The latest-recognition group, columns 12 to 17, mirrors the first group field for field,
        ''' shifted by six positions: for example RECOGNITIONFIRSTAMOUNT comes from 11 and
        ''' RECOGNITIONLATESTAMOUNT from 17.
        ''' </summary>
        Private _RECOGNITIONLATESTID As Global.System.Guid
        
        Private _RECOGNITIONLATESTRECORDID As Global.System.Guid
        
        Private _RECOGNITIONLATESTDATE As Global.System.Nullable(Of Date)
        
        Private _RECOGNITIONLATESTTYPECODE As Byte
        
        Private _RECOGNITIONLATESTTYPE As String
        
        Private _RECOGNITIONLATESTAMOUNT As Decimal
        
        ''' <summary>
        ''' Column 18, a Decimal converted like the other totals.
        ''' </summary>
        Private _TOTALRECOGNITIONWITHGIFTAID As Decimal
        
        ''' <summary>
        ''' The four currency fields take columns 19 to 22. The code and symbol are raw strings. The
        ''' decimal digits and the display setting code are Byte values from
        ''' DataListStringValueToByte, so each lies between 0 and 255.
        ''' </summary>
        Private _CURRENCYISOCURRENCYCODE As String
        
        Private _CURRENCYDECIMALDIGITS As Byte
        
        Private _CURRENCYSYMBOL As String
        
        Private _CURRENCYSYMBOLDISPLAYSETTINGCODE As Byte
        
        Public Property RECOGNITIONTOTALNUMBER() As Integer
            Get
                Return Me._RECOGNITIONTOTALNUMBER
            End Get
            Set
                Me._RECOGNITIONTOTALNUMBER = Value
            End Set
        End Property
        
        Public Property RECOGNITIONTOTALAMOUNT() As Decimal
            Get
                Return Me._RECOGNITIONTOTALAMOUNT
            End Get
            Set
                Me._RECOGNITIONTOTALAMOUNT = Value
            End Set
        End Property
        
        Public Property RECOGNITIONTOTALAMOUNT_HOUSEHOLD() As Decimal
            Get
                Return Me._RECOGNITIONTOTALAMOUNT_HOUSEHOLD
            End Get
            Set
                Me._RECOGNITIONTOTALAMOUNT_HOUSEHOLD = Value
            End Set
        End Property
        
        Public Property RECOGNITIONTOTALYEARS() As Integer
            Get
                Return Me._RECOGNITIONTOTALYEARS
            End Get
            Set
                Me._RECOGNITIONTOTALYEARS = Value
            End Set
        End Property
        
        Public Property RECOGNITIONGIVENSINCEFISCALYEAR() As Integer
            Get
                Return Me._RECOGNITIONGIVENSINCEFISCALYEAR
            End Get
            Set
                Me._RECOGNITIONGIVENSINCEFISCALYEAR = Value
            End Set
        End Property
        
        Public Property RECOGNITIONCONSECUTIVEYEARS() As Integer
            Get
                Return Me._RECOGNITIONCONSECUTIVEYEARS
            End Get
            Set
                Me._RECOGNITIONCONSECUTIVEYEARS = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTID() As Global.System.Guid
            Get
                Return Me._RECOGNITIONFIRSTID
            End Get
            Set
                Me._RECOGNITIONFIRSTID = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTRECORDID() As Global.System.Guid
            Get
                Return Me._RECOGNITIONFIRSTRECORDID
            End Get
            Set
                Me._RECOGNITIONFIRSTRECORDID = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._RECOGNITIONFIRSTDATE
            End Get
            Set
                Me._RECOGNITIONFIRSTDATE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTTYPECODE() As Byte
            Get
                Return Me._RECOGNITIONFIRSTTYPECODE
            End Get
            Set
                Me._RECOGNITIONFIRSTTYPECODE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTTYPE() As String
            Get
                Return Me._RECOGNITIONFIRSTTYPE
            End Get
            Set
                Me._RECOGNITIONFIRSTTYPE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONFIRSTAMOUNT() As Decimal
            Get
                Return Me._RECOGNITIONFIRSTAMOUNT
            End Get
            Set
                Me._RECOGNITIONFIRSTAMOUNT = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTID() As Global.System.Guid
            Get
                Return Me._RECOGNITIONLATESTID
            End Get
            Set
                Me._RECOGNITIONLATESTID = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTRECORDID() As Global.System.Guid
            Get
                Return Me._RECOGNITIONLATESTRECORDID
            End Get
            Set
                Me._RECOGNITIONLATESTRECORDID = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._RECOGNITIONLATESTDATE
            End Get
            Set
                Me._RECOGNITIONLATESTDATE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTTYPECODE() As Byte
            Get
                Return Me._RECOGNITIONLATESTTYPECODE
            End Get
            Set
                Me._RECOGNITIONLATESTTYPECODE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTTYPE() As String
            Get
                Return Me._RECOGNITIONLATESTTYPE
            End Get
            Set
                Me._RECOGNITIONLATESTTYPE = Value
            End Set
        End Property
        
        Public Property RECOGNITIONLATESTAMOUNT() As Decimal
            Get
                Return Me._RECOGNITIONLATESTAMOUNT
            End Get
            Set
                Me._RECOGNITIONLATESTAMOUNT = Value
            End Set
        End Property
        
        Public Property TOTALRECOGNITIONWITHGIFTAID() As Decimal
            Get
                Return Me._TOTALRECOGNITIONWITHGIFTAID
            End Get
            Set
                Me._TOTALRECOGNITIONWITHGIFTAID = Value
            End Set
        End Property
        
        Public Property CURRENCYISOCURRENCYCODE() As String
            Get
                Return Me._CURRENCYISOCURRENCYCODE
            End Get
            Set
                Me._CURRENCYISOCURRENCYCODE = Value
            End Set
        End Property
        
        Public Property CURRENCYDECIMALDIGITS() As Byte
            Get
                Return Me._CURRENCYDECIMALDIGITS
            End Get
            Set
                Me._CURRENCYDECIMALDIGITS = Value
            End Set
        End Property
        
        Public Property CURRENCYSYMBOL() As String
            Get
                Return Me._CURRENCYSYMBOL
            End Get
            Set
                Me._CURRENCYSYMBOL = Value
            End Set
        End Property
        
        Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE() As Byte
            Get
                Return Me._CURRENCYSYMBOLDISPLAYSETTINGCODE
            End Get
            Set
                Me._CURRENCYSYMBOLDISPLAYSETTINGCODE = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The public parameterless constructor yields a row with every field at its default:
        ''' Nothing for strings and nullable dates, the default Guid for the Guid fields, and 0 for
        ''' the numeric and Byte fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>Creates a list row from an array of list record values.</summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The count 22 matches the last index read below, so a well-formed array carries 23
            ' entries at positions 0 to 22. The check against this list's SpecId runs before any
            ' conversion.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(22, dataListRowValues, ConstituentProfileDashboardRecogitionSummaryDatalist.SpecId)
            ' Each line converts one column by position, so the order here must match the list's
            ' output column order. For example, dataListRowValues(9) goes to
            ' RECOGNITIONFIRSTTYPECODE as a Byte and dataListRowValues(10) goes to
            ' RECOGNITIONFIRSTTYPE as text.
            Me._RECOGNITIONTOTALNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
            Me._RECOGNITIONTOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
            Me._RECOGNITIONTOTALAMOUNT_HOUSEHOLD = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
            Me._RECOGNITIONTOTALYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
            Me._RECOGNITIONGIVENSINCEFISCALYEAR = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
            Me._RECOGNITIONCONSECUTIVEYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
            Me._RECOGNITIONFIRSTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
            Me._RECOGNITIONFIRSTRECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
            Me._RECOGNITIONFIRSTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
            Me._RECOGNITIONFIRSTTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(9))
            ' The type names in columns 10 and 16 are copied as received, with no conversion.
            Me._RECOGNITIONFIRSTTYPE = dataListRowValues(10)
            Me._RECOGNITIONFIRSTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(11))
            Me._RECOGNITIONLATESTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(12))
            Me._RECOGNITIONLATESTRECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
            Me._RECOGNITIONLATESTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(14))
            Me._RECOGNITIONLATESTTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(15))
            Me._RECOGNITIONLATESTTYPE = dataListRowValues(16)
            Me._RECOGNITIONLATESTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(17))
            Me._TOTALRECOGNITIONWITHGIFTAID = DataListUtility.DataListStringValueToDec(dataListRowValues(18))
            ' The currency code and symbol are copied as strings, while the digits and display
            ' code at positions 20 and 22 go through the Byte converter.
            Me._CURRENCYISOCURRENCYCODE = dataListRowValues(19)
            Me._CURRENCYDECIMALDIGITS = DataListUtility.DataListStringValueToByte(dataListRowValues(20))
            Me._CURRENCYSYMBOL = dataListRowValues(21)
            Me._CURRENCYSYMBOLDISPLAYSETTINGCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(22))
        End Sub
    End Class
    
    '''<summary>Values for filtering the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardRecogitionSummaryDatalistFilterData
        
        ''' <summary>
        ''' Same three optional criteria as the prospect-summary filter; each Nullable stays unset
        ''' until assigned.
        ''' </summary>
        Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
        
        Private _ISVISIBLE As Global.System.Nullable(Of Boolean)
        
        Private _SELECTEDCURRENCYID As Global.System.Nullable(Of Global.System.Guid)
        
        '''<summary>Creates a new DataList filter.</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._CONSTITUENTID
            End Get
            Set
                Me._CONSTITUENTID = Value
            End Set
        End Property
        
        Public Property ISVISIBLE() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ISVISIBLE
            End Get
            Set
                Me._ISVISIBLE = Value
            End Set
        End Property
        
        Public Property SELECTEDCURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._SELECTEDCURRENCYID
            End Get
            Set
                Me._SELECTEDCURRENCYID = Value
            End Set
        End Property
        
        '''<summary>Build the data form for filtering the DataList.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1024:UsePropertiesWhereAppropriate")> _
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new item is built per call, so later property changes do not reach an item already
            ' handed out.
            Dim newDataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim valueAsObject As Object
            ' Boxing a Nullable gives Nothing when it has no value, or the bare Guid or Boolean
            ' when it does; that object is what SetValueIfNotNull receives for each name.
            valueAsObject = Me.CONSTITUENTID
            newDataFormItem.SetValueIfNotNull("CONSTITUENTID", valueAsObject)
            valueAsObject = Me.ISVISIBLE
            newDataFormItem.SetValueIfNotNull("ISVISIBLE", valueAsObject)
            valueAsObject = Me.SELECTEDCURRENCYID
            newDataFormItem.SetValueIfNotNull("SELECTEDCURRENCYID", valueAsObject)
            ' When no criterion produced an entry, Nothing is returned rather than an empty item.
            ' The Nothing test on Values comes first, so Count is only read on an existing
            ' collection.
            If ((newDataFormItem.Values Is Nothing)  _
                        OrElse (newDataFormItem.Values.Count = 0)) Then
                Return Nothing
            End If
            Return newDataFormItem
        End Function
    End Class
    
    '''<summary>Represents the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardRecogitionSummaryDatalist
        
        '''<summary>The List Spec metadata ID.</summary>
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>List row factory delegate.</summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardRecogitionSummaryDatalistRow) = AddressOf CreateListRow
        
        '''<summary>This class contains only static members and does not need to be instantiated.</summary>
        Private Sub New()
            ' The private constructor blocks creating instances from outside the class, so the
            ' members are reached only through the class name.
            MyBase.New
        End Sub
        
        '''<summary>The List Spec metadata ID.</summary>
        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                ' SpecId is the key passed both to CreateDataListLoadRequest and to the row
                ' constructor's column check, tying request and row validation to one list
                ' definition.
                Return _specId
            End Get
        End Property
        
        '''<summary>Creates a list row.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardRecogitionSummaryDatalistRow
            ' This is the target of _rowFactoryDelegate; its String() parameter goes straight to
            ' the Friend row constructor, which performs the column check and the conversions.
            Return New ConstituentProfileDashboardRecogitionSummaryDatalistRow(rowValues)
        End Function
        
        '''<summary>Create a request which can later be filtered, and then load the rows.</summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            ' Only builds the request for SpecId. No rows are loaded until a GetRows overload runs
            ' with it, so a caller may set Parameters on the request in between.
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        '''<summary>Loads the rows.</summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardRecogitionSummaryDatalistFilterData) As ConstituentProfileDashboardRecogitionSummaryDatalistRow()
            ' Each call starts from a new request. When a filter is given, its Parameters are
            ' replaced by BuildDataFormItemForFilter's result, which is Nothing when the filter
            ' holds no values.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves Parameters as CreateRequest produced it.
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            ' request is typed DataListLoadRequest, so this call resolves to the other overload
            ' rather than recursing.
            Return GetRows(provider, request)
        End Function
        
        '''<summary>Loads the rows.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRecogitionSummaryDatalistRow()
            ' Passes the shared factory delegate so GetListRows can build rows of this list's row
            ' type; the returned array is handed back unchanged.
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProfileDashboardRecogitionSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
