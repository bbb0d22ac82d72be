' Loads the currency settings tied to a constituent's selected currency: ISO code, decimal digits,
' symbol and symbol display code. A filter's SELECTEDCURRENCYID becomes the request's parameter
' form before GetRows runs. GetRows passes the shared row factory to DataListServices.GetListRows,
' and each string row is turned into a ConstituentProfileCurrencyDataListRow by position, with two
' columns parsed as integers.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileCurrencyDataList

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sent with every request from this class and passed to the column check of each parsed
        ''' row.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{e3336aa7-c580-4d64-b5d9-17a6139c0d9c}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Created once and reused. It gives GetListRows the Friend row constructor for each string
        ''' array.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileCurrencyDataListRow) = New DataListRowFactoryDelegate(Of ConstituentProfileCurrencyDataListRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentProfileCurrencyDataListRow
            Return New ConstituentProfileCurrencyDataListRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Parameters is replaced only when a filter object is passed. A filter whose form ends up
        ''' empty sets it to Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileCurrencyDataListFilterData) As ConstituentProfileCurrencyDataListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function


        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileCurrencyDataListRow()
            Return DataListServices.GetListRows(Of ConstituentProfileCurrencyDataListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileCurrencyDataListRow
        'All private members.
        Private _ISOCODE As String
        ''' <summary>
        ''' An Integer parsed from column 1 by DataListStringValueToInt, unlike the symbol, which
        ''' stays text.
        ''' </summary>
        Private _DECIMALDIGITS As Integer
        Private _CURRENCYSYMBOL As String
        ''' <summary>
        ''' An integer code from column 3. This class stores the code as it is and does not
        ''' interpret it.
        ''' </summary>
        Private _CURRENCYSYMBOLDISPLAYSETTINGCODE As Integer

        ''' <summary>
        ''' ISOCODE
        ''' </summary>
        Public Property ISOCODE() As String
            Get
                Return _ISOCODE
            End Get
            Set(ByVal value As String)
                _ISOCODE = value
            End Set
        End Property

        ''' <summary>
        ''' DECIMALDIGITS
        ''' </summary>
        Public Property DECIMALDIGITS() As Integer
            Get
                Return _DECIMALDIGITS
            End Get
            Set(ByVal value As Integer)
                _DECIMALDIGITS = value
            End Set
        End Property

        ''' <summary>
        ''' CURRENCYSYMBOL
        ''' </summary>
        Public Property CURRENCYSYMBOL() As String
            Get
                Return _CURRENCYSYMBOL
            End Get
            Set(ByVal value As String)
                _CURRENCYSYMBOL = value
            End Set
        End Property

        ''' <summary>
        ''' CURRENCYSYMBOLDISPLAYSETTINGCODE
        ''' </summary>
        Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE() As Integer
            Get
                Return _CURRENCYSYMBOLDISPLAYSETTINGCODE
            End Get
            Set(ByVal value As Integer)
                _CURRENCYSYMBOLDISPLAYSETTINGCODE = value
            End Set
        End Property


        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Runs before any column is indexed and is given this list's SpecId, so a row of the
            ' wrong shape is reported against this list.
            DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileCurrencyDataList.SpecId)

            ' Columns 0 and 2 are copied as text, and columns 1 and 3 go through
            ' DataListStringValueToInt. Text and numeric columns alternate, so reordering the
            ' output would feed text to the integer converter.
            _ISOCODE = dataListRowValues(0)
            _DECIMALDIGITS = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
            _CURRENCYSYMBOL = dataListRowValues(2)
            _CURRENCYSYMBOLDISPLAYSETTINGCODE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
        End Sub


    End Class

    ''' <summary>
    ''' Holds one optional currency id. An unset value boxes to Nothing when the form is built.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentProfileCurrencyDataListFilterData

        ''' <summary>
        ''' Constituent's currency
        ''' </summary>
        Public Property SELECTEDCURRENCYID() As Nullable(Of Guid)

        ''' <summary>
        ''' Builds a new form on each call that holds at most the SELECTEDCURRENCYID entry, and
        ''' returns Nothing instead of an empty form.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filterDataForm As DataFormItem = New DataFormItem()
            Dim datumAsObject As Object
            datumAsObject = Me.SELECTEDCURRENCYID
            filterDataForm.SetValueIfNotNull("SELECTEDCURRENCYID", datumAsObject)

            'Only return the filter if we actually have one or more values
            If filterDataForm.Values Is Nothing OrElse filterDataForm.Values.Count = 0 Then
                Return Nothing
            End If
            Return filterDataForm
        End Function

    End Class

End Namespace
