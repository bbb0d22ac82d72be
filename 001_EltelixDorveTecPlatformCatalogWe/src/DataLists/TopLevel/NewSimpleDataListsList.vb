Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Contains metadata about bb_new_simple_datalists.
    ''' </summary>
    ''' <remarks>
    ''' This object is auto-generated.
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class NewSimpleDataListsList

        ''' <summary>
        ''' The well-known ID of this list.
        ''' </summary>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and read-only, so every request and every row check for this list type uses the
        ''' same ID.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        ' XxxList
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of NewSimpleDataListsListRow) = AddressOf CreateListRow
        ''' <summary>
        ''' Private so the class cannot be instantiated; all of its members are shared.
        ''' </summary>
        Private Sub New()

        End Sub
        ''' <summary>
        ''' Turns one row's raw string values into a typed row, matching the shape of
        ''' DataListRowFactoryDelegate(Of NewSimpleDataListsListRow).
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As NewSimpleDataListsListRow
            Return New NewSimpleDataListsListRow(rowValues)
        End Function

        ' XxxListCreateRequest
        ''' <summary>
        ''' Creates a data list load request for the live database.
        ''' </summary>
        ''' <returns>The populated DataListLoadRequest object.</returns>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            ' SpecId picks which data list the service loads; no filter parameters are set at this
            ' point.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ' XxxListGetRows
        ''' <summary>
        ''' Returns the rows associated with this DataList.
        ''' </summary>
        ''' <param name="provider">Required provider instance.</param>
        ''' <param name="filter">Optional filter object describing filter criteria to be applied when fetching rows.</param>
        ''' <returns>The rows associated with this DataList.</returns>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As NewSimpleDataListsListFilterData) As NewSimpleDataListsListRow()

            ' create default request
            Dim req As DataListLoadRequest = CreateRequest(provider)

            ' apply filter if specified
            If filter IsNot Nothing Then
                ' Assigned whenever a filter is passed, even if the builder returns Nothing, so a
                ' filter object always replaces the request's Parameters. Passing no filter leaves
                ' Parameters as CreateRequest built them.
                req.Parameters = filter.BuildDataFormItemForFilter()
            End If

            ' execute request
            Return GetRows(provider, req)
        End Function

        ' XxxListGetRowsIRep
        ''' <summary>
        ''' Returns the rows specified by the given request object. For internal use only.
        ''' </summary>
        ''' <param name="provider">Required provider instance.</param>
        ''' <param name="request">Required request object.</param>
        ''' <returns>The rows associated with this DataList.</returns>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        ''' <seealso cref="DataListServices.GetListRows(Of T)(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,DataListRowFactoryDelegate(Of T),Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest,Boolean)"></seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewSimpleDataListsListRow()

            ' execute request
            Return DataListServices.GetListRows(Of NewSimpleDataListsListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    ''' <summary>
    ''' Contains row values associated with a bb_new_simple_datalists.
    ''' </summary>
    ''' <remarks>
    ''' This object is auto-generated.
    ''' </remarks>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class NewSimpleDataListsListRow

        ''' <summary>
        ''' Field names are the serialized form of this Serializable class, so renaming one changes
        ''' how stored rows deserialize. Unlike the other new-item rows, this one has no RECORDTYPE.
        ''' </summary>
        Private _ID As System.Guid
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _AUTHOR As String
        Private _DATEADDED As System.Nullable(Of System.DateTime)
        Private _INSTALLED As Boolean

        ' nullable value types

        ' not nullable value types

        ' strings

        ' constructors
        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())

            ' Checks the column count before any value is read by index; the SpecId ties the check
            ' to this list.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, NewSimpleDataListsList.SpecId)

            ' populate row
            Me._ID = DataListStringValueToGuid(dataListRowValues(0))
            ' Values are taken by position, so this order has to follow the list's output columns.
            ' With no record type column, the date and installed flag sit one index earlier than
            ' in the other lists.
            Me._NAME = dataListRowValues(1)
            Me._DESCRIPTION = dataListRowValues(2)
            Me._AUTHOR = dataListRowValues(3)
            ' Kept as Nullable(Of DateTime) so a row can carry no date.
            Me._DATEADDED = DataListStringValueToDate(dataListRowValues(4))
            Me._INSTALLED = DataListStringValueToBool(dataListRowValues(5))
        End Sub

        ' properties
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get

            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get

            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get

            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property AUTHOR() As String
            Get
                Return _AUTHOR
            End Get

            Set(ByVal value As String)
                _AUTHOR = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when the row carried no date; check HasValue before reading Value.
        ''' </summary>
        Public Property DATEADDED() As System.Nullable(Of System.DateTime)
            Get
                Return _DATEADDED
            End Get

            Set(ByVal value As System.Nullable(Of System.DateTime))
                _DATEADDED = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Boolean, so unlike DATEADDED it always has a value.
        ''' </summary>
        Public Property INSTALLED() As Boolean
            Get
                Return _INSTALLED
            End Get

            Set(ByVal value As Boolean)
                _INSTALLED = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Class name explaination
    ''' </summary>
    ''' <remarks>
    ''' This object is auto-generated.
    ''' </remarks>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class NewSimpleDataListsListFilterData

        ''' <summary>
        ''' Not nullable, so SHOWCODE always has a value and is never boxed to Nothing when the
        ''' filter item is built. This filter has no RECORDTYPEID.
        ''' </summary>
        Private _SHOWCODE As SHOWCODEVALUES
        ''' <summary>
        ''' Nullable so "not set" can be told apart from False; an unset value is left out of the
        ''' filter item.
        ''' </summary>
        Private _INCLUDEALLPRODUCTS As System.Nullable(Of Boolean)
        ''' <summary>
        ''' Both window ends are optional and set independently; nothing here checks that open comes
        ''' before close.
        ''' </summary>
        Private _DATAWINDOWOPEN As System.Nullable(Of System.DateTime)
        Private _DATAWINDOWCLOSE As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' Explicit numbers fix each member's stored value. All = 0 is also the enum's default,
        ''' which the constructor overrides with Last_30_Days.
        ''' </summary>
        Public Enum SHOWCODEVALUES As Integer
            All = 0
            Last_30_Days = 1
            Last_60_Days = 2
            Last_90_Days = 3
            Last_6_Months = 4
            Last_Year = 5
            Last_5_Years = 6
        End Enum

        ' constructors
        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Public Sub New()
            ' set defaults
            _SHOWCODE = SHOWCODEVALUES.Last_30_Days
        End Sub

        ' properties
        Public Property SHOWCODE() As SHOWCODEVALUES
            Get
                Return _SHOWCODE
            End Get

            Set(ByVal value As SHOWCODEVALUES)
                _SHOWCODE = value
            End Set
        End Property

        Public Property INCLUDEALLPRODUCTS() As System.Nullable(Of Boolean)
            Get
                Return _INCLUDEALLPRODUCTS
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEALLPRODUCTS = value
            End Set
        End Property

        Public Property DATAWINDOWOPEN() As System.Nullable(Of System.DateTime)
            Get
                Return _DATAWINDOWOPEN
            End Get

            Set(ByVal value As System.Nullable(Of System.DateTime))
                _DATAWINDOWOPEN = value
            End Set
        End Property

        Public Property DATAWINDOWCLOSE() As System.Nullable(Of System.DateTime)
            Get
                Return _DATAWINDOWCLOSE
            End Get

            Set(ByVal value As System.Nullable(Of System.DateTime))
                _DATAWINDOWCLOSE = value
            End Set
        End Property

        ''' <summary>
        ''' Builds a DataFormItem used for filtering this data list.
        ''' </summary>
        ''' <remarks>
        ''' This object is auto-generated.
        ''' </remarks>
        Friend Function BuildDataFormItemForFilter() As DataFormItem

            ' build dataform item for list request parameters
            Dim item As New DataFormItem
            ' Typed as Object so each value is boxed; a Nullable with no value boxes to Nothing,
            ' which SetValueIfNotNull skips.
            Dim fieldValue As Object = Nothing

            ' SHOWCODE is never Nothing, so it is always offered to the item, even when left at
            ' the Last_30_Days default.
            fieldValue = Me.SHOWCODE
            item.SetValueIfNotNull("SHOWCODE", fieldValue)

            fieldValue = Me.INCLUDEALLPRODUCTS
            item.SetValueIfNotNull("INCLUDEALLPRODUCTS", fieldValue)

            fieldValue = Me.DATAWINDOWOPEN
            item.SetValueIfNotNull("DATAWINDOWOPEN", fieldValue)

            fieldValue = Me.DATAWINDOWCLOSE
            item.SetValueIfNotNull("DATAWINDOWCLOSE", fieldValue)

            ' Returning Nothing instead of an empty item means GetRows sets Parameters to Nothing
            ' when no value was added.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If

            Return item
        End Function

    End Class

End Namespace
