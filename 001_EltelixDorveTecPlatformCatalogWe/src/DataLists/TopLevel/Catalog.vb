' Wraps server data lists in typed classes: each list class builds a load request keyed by its
' shared spec ID, optionally attaches filter parameters, and passes the request to
' DataListServices.GetListRows together with a row factory delegate. GetListRows calls the factory
' once per returned row with an array of column strings. Each row class's Friend constructor
' checks the column count against the list's SpecId and then copies the strings into typed fields
' by position. Each filter class turns its properties into a DataFormItem, or Nothing when no
' value was set. The intended call order is CreateRequest, then an optional Parameters assignment,
' then GetRows(provider, request); the filter overload of GetRows runs all three steps itself.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
''' <summary>
''' Represents data stored for each row of a CatalogSingleItemList data list.
''' </summary>
''' <remarks>Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CatalogSingleItemDataListRow

    ''' <summary>
    ''' Filled from column 0 by DataListStringValueToGuid; how a blank or malformed string converts
    ''' is left to DataListUtility.
    ''' </summary>
    Private _ID As Guid

    Private _SPECNAME As String

    Private _SPEC As String

    ''' <summary>
    ''' Filled from column 3 by DataListStringValueToInt, so the row holds a number even though the
    ''' response arrives as text.
    ''' </summary>
    Private _ITEMTYPE As Integer

    Private _RECORDTYPEID As Guid

    Private _RECORDTYPENAME As String

    ''' <summary>
    ''' The parameterless constructor leaves value-type fields at their defaults and strings as
    ''' Nothing, so callers can build rows by hand; the list plumbing uses the Friend constructor
    ''' below instead.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Columns are mapped by position alone, so the array order must match the list's output
    ''' columns exactly. Reordering the server columns without updating these indexes silently puts
    ''' values in the wrong fields, or fails inside a conversion helper.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
        ' Validation runs first and uses CatalogSingleItemDataList.SpecId to say which list the
        ' row belongs to. The first argument (5) equals the last index read below, while six
        ' positions (0 through 5) are read, so keep this number in step with the indexes when
        ' columns are added or removed.
        DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, CatalogSingleItemDataList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        ' Text columns are stored exactly as received, without trimming or conversion.
        _SPECNAME = dataListRowValues(1)
        _SPEC = dataListRowValues(2)
        _ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
        ' Column 4 goes through the same Guid conversion as column 0.
        _RECORDTYPEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
        ' Index 5 is the sixth and last value read, matching the number passed to the validation
        ' call above.
        _RECORDTYPENAME = dataListRowValues(5)
    End Sub

    ''' <summary>
    ''' The setters perform no validation, so a row edited after loading can hold any value of the
    ''' declared type.
    ''' </summary>
    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Public Property SPECNAME() As String
        Get
            Return _SPECNAME
        End Get
        Set(ByVal value As String)
            _SPECNAME = value
        End Set
    End Property

    Public Property SPEC() As String
        Get
            Return _SPEC
        End Get
        Set(ByVal value As String)
            _SPEC = value
        End Set
    End Property

    Public Property ITEMTYPE() As Integer
        Get
            Return _ITEMTYPE
        End Get
        Set(ByVal value As Integer)
            _ITEMTYPE = value
        End Set
    End Property

    Public Property RECORDTYPEID() As Guid
        Get
            Return _RECORDTYPEID
        End Get
        Set(ByVal value As Guid)
            _RECORDTYPEID = value
        End Set
    End Property

    Public Property RECORDTYPENAME() As String
        Get
            Return _RECORDTYPENAME
        End Get
        Set(ByVal value As String)
            _RECORDTYPENAME = value
        End Set
    End Property

End Class
''' <summary>
''' CatalogSingleItemDataListFilterData
''' </summary>
''' <remarks>Represents the filter properties for "CatalogSingleItem" data list.<br/>
''' Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CatalogSingleItemDataListFilterData

    ''' <summary>
    ''' Declared as Nullable so that "not filtering on this" can be told apart from a real value. An
    ''' unset Nullable boxes to Nothing when assigned to an Object, which is what lets
    ''' BuildDataFormItemForFilter skip it.
    ''' </summary>
    Private _SPECID As Nullable(Of Guid)

    ''' <summary>
    ''' Same pattern as SPECID: leaving this without a value keeps ITEMTYPE out of the filter
    ''' parameters altogether.
    ''' </summary>
    Private _ITEMTYPE As Nullable(Of Integer)

    Public Property SPECID() As Nullable(Of Guid)
        Get
            Return _SPECID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _SPECID = value
        End Set
    End Property

    Public Property ITEMTYPE() As Nullable(Of Integer)
        Get
            Return _ITEMTYPE
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _ITEMTYPE = value
        End Set
    End Property


    ''' <summary>
    ''' Builds the request parameters from whichever filter properties have values. For example,
    ''' SPECID set and ITEMTYPE left empty gives a form item holding only SPECID, and both empty
    ''' gives Nothing. GetRows assigns the result directly to the request's Parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim formItem As New DataFormItem
        ' A single Object variable is reused for every field; assigning a Nullable to it boxes the
        ' value, so an empty Nullable becomes Nothing.
        Dim fieldValue As Object = Nothing

        fieldValue = Me.SPECID
        ' The field names passed here are the parameter names the server list expects, so they
        ' must keep their exact spelling.
        formItem.SetValueIfNotNull("SPECID", fieldValue)
        fieldValue = Me.ITEMTYPE
        formItem.SetValueIfNotNull("ITEMTYPE", fieldValue)

        'if no values were set, just return a nothing
        If formItem.Values Is Nothing OrElse formItem.Values.Count = 0 Then
            ' Nothing is returned instead of an empty form item. Because GetRows assigns this
            ' result to Parameters, a filter object with nothing set leaves the request with no
            ' parameters at all.
            Return Nothing
        End If

        Return formItem

    End Function

End Class
''' <summary>
''' CodeTableList
''' </summary>
''' <remarks>This is a list of Codes Table for the system</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CodeTableList

    ''' <summary>
    ''' Shared ReadOnly, so it can be set only by a shared initializer or a shared constructor.
    ''' SpecId, CreateRequest and CodeTableListRow's validation call all read it, so every request
    ''' and every parsed row uses the same list identity.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    ''' <summary>
    ''' Created once per type from CreateListRow, which lets the generic GetListRows build rows
    ''' without seeing the row class's Friend constructor. The factory is a private method that
    ''' GetListRows can still reach through this delegate.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CodeTableListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' List Row Factory
    ''' </summary>
    ''' <remarks>Contains factory to create the row data from list response</remarks>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As CodeTableListRow
        ' Called once for each row in the list response; a column-count mismatch raised by the row
        ' constructor propagates out through GetListRows to the GetRows caller.
        Return New CodeTableListRow(rowValues)
    End Function

    ''' <summary>
    ''' SpecId
    ''' </summary>
    ''' <remarks>This Specid represent unque id for this list</remarks>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' CreateRequest
    ''' </summary>
    ''' <param name="provider">API provider</param>
    ''' <returns>Returns a DataListLoadRequest, which is used to invoke GetData from a client.</returns>
    ''' <remarks></remarks>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        ' Returns a new request on each call, so callers may change its Parameters or other
        ' settings before passing it to the request overload of GetRows.
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">List Filter</param>
    ''' <returns>Returns array of CodeTableListRow using default request with filter criteria</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CodeTableListFilterData) As CodeTableListRow()
        ' Reuses CreateRequest, so this overload and hand-built requests start from the same
        ' defaults.
        Dim dataListRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CodeTableList.CreateRequest(provider)
        ' A Nothing filter leaves the freshly created request unchanged.
        If filter IsNot Nothing Then
            ' When the filter has no values set, this assigns Nothing, which replaces any
            ' Parameters the new request already carried.
            dataListRequest.Parameters = filter.BuildDataFormItemForFilter()
        End If
        ' Passes the built request to the overload below, so both paths share one fetch-and-parse
        ' step.
        Return CodeTableList.GetRows(provider, dataListRequest)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">DataListLoadRequest</param>
    ''' <returns>Returns array of CodeTableListRow using custom request and filter criteria</returns>
    ''' <remarks>If passes custom request instance that altered, 
    ''' the filter object will be ignore</remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As CodeTableListRow()
        ' The request is passed on as given. Any filter values must already be in its Parameters,
        ' because this overload never looks at a filter object.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of CodeTableListRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
''' <summary>
''' Represents data stored for each row of CodeTableList data list.
''' </summary>
''' <remarks>Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CodeTableListRow

    Private _ID As Guid

    ''' <summary>
    ''' Booleans in this row come from DataListStringValueToBool; how text outside the expected
    ''' forms converts is left to that helper.
    ''' </summary>
    Private _Is_builtin As Boolean

    Private _Category As String

    Private _Code_table_name As String

    Private _Database_table As String

    Private _Sort_method As String

    Private _ALLOWADD As Boolean

    Private _ALLOWUPDATE As Boolean

    Private _ALLOWDELETE As Boolean

    ''' <summary>
    ''' The parameterless constructor gives all three permission flags the Boolean default of False.
    ''' </summary>
    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' The count argument (8) matches the last index read below, and nine positions (0 through
        ' 8) are read in total.
        DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, CodeTableList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        ' Column 1 is converted to Boolean; columns 2 through 5 are kept as raw strings.
        _Is_builtin = DataListUtility.DataListStringValueToBool(dataListRowValues(1))
        _Category = dataListRowValues(2)
        _Code_table_name = dataListRowValues(3)
        _Database_table = dataListRowValues(4)
        _Sort_method = dataListRowValues(5)
        ' Columns 6, 7 and 8 are the three permission flags, read in the order add, update,
        ' delete; swapping them on the server would silently swap the permissions here.
        _ALLOWADD = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
        _ALLOWUPDATE = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
        _ALLOWDELETE = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
    End Sub

    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Public Property Is_builtin() As Boolean
        Get
            Return _Is_builtin
        End Get
        Set(ByVal value As Boolean)
            _Is_builtin = value
        End Set
    End Property

    Public Property Category() As String
        Get
            Return _Category
        End Get
        Set(ByVal value As String)
            _Category = value
        End Set
    End Property

    Public Property Code_table_name() As String
        Get
            Return _Code_table_name
        End Get
        Set(ByVal value As String)
            _Code_table_name = value
        End Set
    End Property

    Public Property Database_table() As String
        Get
            Return _Database_table
        End Get
        Set(ByVal value As String)
            _Database_table = value
        End Set
    End Property

    Public Property Sort_method() As String
        Get
            Return _Sort_method
        End Get
        Set(ByVal value As String)
            _Sort_method = value
        End Set
    End Property

    Public Property ALLOWADD() As Boolean
        Get
            Return _ALLOWADD
        End Get
        Set(ByVal value As Boolean)
            _ALLOWADD = value
        End Set
    End Property

    Public Property ALLOWUPDATE() As Boolean
        Get
            Return _ALLOWUPDATE
        End Get
        Set(ByVal value As Boolean)
            _ALLOWUPDATE = value
        End Set
    End Property

    Public Property ALLOWDELETE() As Boolean
        Get
            Return _ALLOWDELETE
        End Get
        Set(ByVal value As Boolean)
            _ALLOWDELETE = value
        End Set
    End Property

End Class
''' <summary>
''' CodeTableListFilterData
''' </summary>
''' <remarks>Represents the filter properties for "CodeTableList" data list.<br/>
''' Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CodeTableListFilterData

    ''' <summary>
    ''' Nullable Guid, so a filter whose value was never set adds no FILTERCATEGORY parameter to the
    ''' request.
    ''' </summary>
    Private _FILTERCATEGORY As Nullable(Of Guid)

    Public Property FILTERCATEGORY() As Nullable(Of Guid)
        Get
            Return _FILTERCATEGORY
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _FILTERCATEGORY = value
        End Set
    End Property

    ''' <summary>
    ''' With FILTERCATEGORY set, the result holds that single value. Left empty, the method returns
    ''' Nothing, and GetRows then sends the request with no parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim formItem As New DataFormItem
        Dim fieldValue As Object = Nothing

        fieldValue = Me.FILTERCATEGORY
        formItem.SetValueIfNotNull("FILTERCATEGORY", fieldValue)

        'if no values were set, just return a nothing
        If formItem.Values Is Nothing OrElse formItem.Values.Count = 0 Then
            ' This is the empty-filter path for FILTERCATEGORY: an unset Nullable boxes to
            ' Nothing, so no value is added.
            Return Nothing
        End If

        Return formItem

    End Function

End Class
''' <summary>
''' CommitMultipleBatchesProcessList
''' </summary>
''' <remarks></remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesProcessList

    ''' <summary>
    ''' Read by SpecId, by CreateRequest and by CommitMultipleBatchesProcessListRow's constructor
    ''' validation, so all of them refer to the same list.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    ''' <summary>
    ''' Binds the row factory for this list type; it plays the same role as the factory in
    ''' CodeTableList.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CommitMultipleBatchesProcessListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' List Row Factory
    ''' </summary>
    ''' <remarks>Contains factory to create the row data from list response</remarks>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As CommitMultipleBatchesProcessListRow
        ' Each response row becomes one CommitMultipleBatchesProcessListRow; a bad column count
        ' fails inside that row's constructor.
        Return New CommitMultipleBatchesProcessListRow(rowValues)
    End Function

    ''' <summary>
    ''' SpecId
    ''' </summary>
    ''' <remarks>This Specid represent unque id for this list</remarks>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' CreateRequest
    ''' </summary>
    ''' <param name="provider">API provider</param>
    ''' <returns>Returns a DataListLoadRequest, which is used to invoke GetData from a client.</returns>
    ''' <remarks></remarks>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        ' Uses the shared SpecId, so the request always targets this list no matter which caller
        ' creates it.
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">List Filter</param>
    ''' <returns>Returns array of CommitMultipleBatchesProcessListRow using default request with filter criteria</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CommitMultipleBatchesProcessListFilterData) As CommitMultipleBatchesProcessListRow()
        Dim dataListRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CommitMultipleBatchesProcessList.CreateRequest(provider)
        If filter IsNot Nothing Then
            ' An all-default filter still produces parameters here, because SITEFILTERMODE is an
            ' enum and is never Nothing (see BuildDataFormItemForFilter below).
            dataListRequest.Parameters = filter.BuildDataFormItemForFilter()
        End If
        Return CommitMultipleBatchesProcessList.GetRows(provider, dataListRequest)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">DataListLoadRequest</param>
    ''' <returns>Returns array of CommitMultipleBatchesProcessListRow using custom request and filter criteria</returns>
    ''' <remarks>If passes custom request instance that altered, 
    ''' the filter object will be ignore</remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As CommitMultipleBatchesProcessListRow()
        ' The shared factory delegate turns each response row into a
        ' CommitMultipleBatchesProcessListRow.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of CommitMultipleBatchesProcessListRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
''' <summary>
''' Represents data stored for each row of CommitMultipleBatchesProcessList data list.
''' </summary>
''' <remarks>Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommitMultipleBatchesProcessListRow

    Private _ID As Guid

    Private _NAME As String

    Private _DESCRIPTION As String

    ''' <summary>
    ''' LASTRUN is kept as text and is not converted to a Date, unlike the date columns in other
    ''' rows in this file.
    ''' </summary>
    Private _LASTRUN As String

    Private _SITES As String

    Private _OWNERID As Guid

    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' The count argument (5) equals the last index read below; positions 0 through 5 are read.
        DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, CommitMultipleBatchesProcessList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _NAME = dataListRowValues(1)
        _DESCRIPTION = dataListRowValues(2)
        _LASTRUN = dataListRowValues(3)
        _SITES = dataListRowValues(4)
        ' Column 5 is the second Guid in this row and uses the same conversion as column 0.
        _OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
    End Sub

    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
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

    Public Property LASTRUN() As String
        Get
            Return _LASTRUN
        End Get
        Set(ByVal value As String)
            _LASTRUN = value
        End Set
    End Property

    Public Property SITES() As String
        Get
            Return _SITES
        End Get
        Set(ByVal value As String)
            _SITES = value
        End Set
    End Property

    Public Property OWNERID() As Guid
        Get
            Return _OWNERID
        End Get
        Set(ByVal value As Guid)
            _OWNERID = value
        End Set
    End Property

End Class
''' <summary>
''' CommitMultipleBatchesProcessListFilterData
''' </summary>
''' <remarks>Represents the filter properties for "CommitMultipleBatchesProcessList" data list.<br/>
''' Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommitMultipleBatchesProcessListFilterData

    ''' <summary>
    ''' The numeric values are the ones stored in the filter; All_Sites is 0, so it is also what an
    ''' uninitialised field of this type holds.
    ''' </summary>
    Public Enum SITEFILTERMODEVALUES
        All_Sites = 0
        My_Site = 1
        My_SiteS_Branch = 2
        Selected_Sites = 3
    End Enum

    ''' <summary>
    ''' The explicit initializer and the type's zero value are both All_Sites, so a new filter
    ''' targets all sites unless told otherwise.
    ''' </summary>
    Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites

    Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
        Get
            Return _SITEFILTERMODE
        End Get
        Set(ByVal value As SITEFILTERMODEVALUES)
            _SITEFILTERMODE = value
        End Set
    End Property

    ''' <summary>
    ''' SITEFILTERMODE is a non-nullable enum, and a boxed enum is never Nothing. A new filter
    ''' therefore sends SITEFILTERMODE with the value All_Sites, and choosing Selected_Sites sends
    ''' 3.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim formItem As New DataFormItem
        Dim fieldValue As Object = Nothing

        ' Boxing the enum produces a non-Nothing Object, unlike the Nullable fields in the other
        ' filter classes.
        fieldValue = Me.SITEFILTERMODE
        formItem.SetValueIfNotNull("SITEFILTERMODE", fieldValue)

        'if no values were set, just return a nothing
        If formItem.Values Is Nothing OrElse formItem.Values.Count = 0 Then
            Return Nothing
        End If

        Return formItem

    End Function

End Class
''' <summary>
''' CommitMultipleBatchesProcessStatusList
''' </summary>
''' <remarks></remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesProcessStatusList

    ''' <summary>
    ''' Shared per list type; CreateRequest and the status row's column validation both read it
    ''' through SpecId.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CommitMultipleBatchesProcessStatusListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' List Row Factory
    ''' </summary>
    ''' <remarks>Contains factory to create the row data from list response</remarks>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As CommitMultipleBatchesProcessStatusListRow
        ' Produces one status row per response row through the Friend constructor.
        Return New CommitMultipleBatchesProcessStatusListRow(rowValues)
    End Function

    ''' <summary>
    ''' SpecId
    ''' </summary>
    ''' <remarks>This Specid represent unque id for this list</remarks>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' CreateRequest
    ''' </summary>
    ''' <param name="provider">API provider</param>
    ''' <returns>Returns a DataListLoadRequest, which is used to invoke GetData from a client.</returns>
    ''' <remarks></remarks>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">List Filter</param>
    ''' <returns>Returns array of CommitMultipleBatchesProcessStatusListRow using default request with filter criteria</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CommitMultipleBatchesProcessStatusListFilterData) As CommitMultipleBatchesProcessStatusListRow()
        Dim dataListRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CommitMultipleBatchesProcessStatusList.CreateRequest(provider)
        If filter IsNot Nothing Then
            ' The StatusCode filter always supplies a value, so a non-Nothing filter always
            ' replaces Parameters with a form item that holds StatusCode.
            dataListRequest.Parameters = filter.BuildDataFormItemForFilter()
        End If
        Return CommitMultipleBatchesProcessStatusList.GetRows(provider, dataListRequest)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">DataListLoadRequest</param>
    ''' <returns>Returns array of CommitMultipleBatchesProcessStatusListRow using custom request and filter criteria</returns>
    ''' <remarks>If passes custom request instance that altered, 
    ''' the filter object will be ignore</remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As CommitMultipleBatchesProcessStatusListRow()
        ' Same fetch-and-parse step as the other lists, typed for status rows.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of CommitMultipleBatchesProcessStatusListRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
''' <summary>
''' Represents data stored for each row of CommitMultipleBatchesProcessStatusList data list.
''' </summary>
''' <remarks>Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommitMultipleBatchesProcessStatusListRow

    Private _ID As Guid

    Private _Process_name As String

    Private _Status As String

    Private _Status_message As String

    Private _Started_by As String

    ''' <summary>
    ''' Nullable Date, filled by DataListStringValueToDate, so a start time that cannot be
    ''' determined can be represented without a placeholder date.
    ''' </summary>
    Private _Started As Nullable(Of Date)

    Private _Ended As Nullable(Of Date)

    ''' <summary>
    ''' Duration and the three count columns after it stay as text; callers that need numbers must
    ''' parse them themselves.
    ''' </summary>
    Private _Duration As String

    Private _Number_of_records_processed As String

    Private _Number_of_exception_records As String

    Private _Total_count As String

    Private _Server_name As String

    Private _ImageKey As String

    ''' <summary>
    ''' Completed and the three Enable columns are strings, not Booleans, so compare them as text
    ''' rather than treating them as flags.
    ''' </summary>
    Private _Completed As String

    Private _EnableDownload As String

    Private _EnableLetterMailMerge As String

    Private _EnableLabelMailMerge As String

    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' This row has the most columns in the file. The count argument (16) equals the last index
        ' read, and 17 positions (0 through 16) are read.
        DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, CommitMultipleBatchesProcessStatusList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _Process_name = dataListRowValues(1)
        _Status = dataListRowValues(2)
        _Status_message = dataListRowValues(3)
        _Started_by = dataListRowValues(4)
        ' Columns 5 and 6 are the only date conversions in this row; every other column after the
        ' ID is copied unchanged.
        _Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        _Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
        _Duration = dataListRowValues(7)
        ' Columns 8 through 10 are copied as strings, so text such as a formatted count passes
        ' through unchanged.
        _Number_of_records_processed = dataListRowValues(8)
        _Number_of_exception_records = dataListRowValues(9)
        _Total_count = dataListRowValues(10)
        _Server_name = dataListRowValues(11)
        _ImageKey = dataListRowValues(12)
        _Completed = dataListRowValues(13)
        _EnableDownload = dataListRowValues(14)
        _EnableLetterMailMerge = dataListRowValues(15)
        ' Index 16 is the final column; adding a column on the server means extending both this
        ' mapping and the validation count.
        _EnableLabelMailMerge = dataListRowValues(16)
    End Sub

    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Public Property Process_name() As String
        Get
            Return _Process_name
        End Get
        Set(ByVal value As String)
            _Process_name = value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            _Status = value
        End Set
    End Property

    Public Property Status_message() As String
        Get
            Return _Status_message
        End Get
        Set(ByVal value As String)
            _Status_message = value
        End Set
    End Property

    Public Property Started_by() As String
        Get
            Return _Started_by
        End Get
        Set(ByVal value As String)
            _Started_by = value
        End Set
    End Property

    Public Property Started() As Nullable(Of Date)
        Get
            Return _Started
        End Get
        Set(ByVal value As Nullable(Of Date))
            _Started = value
        End Set
    End Property

    Public Property Ended() As Nullable(Of Date)
        Get
            Return _Ended
        End Get
        Set(ByVal value As Nullable(Of Date))
            _Ended = value
        End Set
    End Property

    Public Property Duration() As String
        Get
            Return _Duration
        End Get
        Set(ByVal value As String)
            _Duration = value
        End Set
    End Property

    Public Property Number_of_records_processed() As String
        Get
            Return _Number_of_records_processed
        End Get
        Set(ByVal value As String)
            _Number_of_records_processed = value
        End Set
    End Property

    Public Property Number_of_exception_records() As String
        Get
            Return _Number_of_exception_records
        End Get
        Set(ByVal value As String)
            _Number_of_exception_records = value
        End Set
    End Property

    Public Property Total_count() As String
        Get
            Return _Total_count
        End Get
        Set(ByVal value As String)
            _Total_count = value
        End Set
    End Property

    Public Property Server_name() As String
        Get
            Return _Server_name
        End Get
        Set(ByVal value As String)
            _Server_name = value
        End Set
    End Property

    Public Property ImageKey() As String
        Get
            Return _ImageKey
        End Get
        Set(ByVal value As String)
            _ImageKey = value
        End Set
    End Property

    Public Property Completed() As String
        Get
            Return _Completed
        End Get
        Set(ByVal value As String)
            _Completed = value
        End Set
    End Property

    Public Property EnableDownload() As String
        Get
            Return _EnableDownload
        End Get
        Set(ByVal value As String)
            _EnableDownload = value
        End Set
    End Property

    Public Property EnableLetterMailMerge() As String
        Get
            Return _EnableLetterMailMerge
        End Get
        Set(ByVal value As String)
            _EnableLetterMailMerge = value
        End Set
    End Property

    Public Property EnableLabelMailMerge() As String
        Get
            Return _EnableLabelMailMerge
        End Get
        Set(ByVal value As String)
            _EnableLabelMailMerge = value
        End Set
    End Property

End Class
''' <summary>
''' CommitMultipleBatchesProcessStatusListFilterData
''' </summary>
''' <remarks>Represents the filter properties for "CommitMultipleBatchesProcessStatusList" data list.<br/>
''' Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommitMultipleBatchesProcessStatusListFilterData

    ''' <summary>
    ''' Completed is 0, so it is the default for any StatusCodeVALUES field that has no initializer.
    ''' </summary>
    Public Enum StatusCodeVALUES
        Completed = 0
        Running = 1
        Did_Not_Finish = 2
    End Enum

    ''' <summary>
    ''' No initializer, so a new filter starts at 0, which is Completed.
    ''' </summary>
    Private _StatusCode As StatusCodeVALUES

    Public Property StatusCode() As StatusCodeVALUES
        Get
            Return _StatusCode
        End Get
        Set(ByVal value As StatusCodeVALUES)
            _StatusCode = value
        End Set
    End Property

    ''' <summary>
    ''' StatusCode is a non-nullable enum, so it is always added. For example, a new filter sends
    ''' StatusCode Completed (0), and one set to Did_Not_Finish sends 2. To request the list with no
    ''' StatusCode parameter, pass Nothing as the filter instead.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim formItem As New DataFormItem
        Dim fieldValue As Object = Nothing

        ' Boxing the enum value never produces Nothing, so the check after it finds at least this
        ' one value.
        fieldValue = Me.StatusCode
        formItem.SetValueIfNotNull("StatusCode", fieldValue)

        'if no values were set, just return a nothing
        If formItem.Values Is Nothing OrElse formItem.Values.Count = 0 Then
            Return Nothing
        End If

        Return formItem

    End Function

End Class
''' <summary>
''' CommittedBatchesList
''' </summary>
''' <remarks></remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommittedBatchesList

    ''' <summary>
    ''' Shared across all callers; CommittedBatchesListRow's validation names this list through
    ''' SpecId.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CommittedBatchesListRow) = AddressOf CreateListRow

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' List Row Factory
    ''' </summary>
    ''' <remarks>Contains factory to create the row data from list response</remarks>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As CommittedBatchesListRow
        ' Produces one CommittedBatchesListRow per response row.
        Return New CommittedBatchesListRow(rowValues)
    End Function

    ''' <summary>
    ''' SpecId
    ''' </summary>
    ''' <remarks>This Specid represent unque id for this list</remarks>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' CreateRequest
    ''' </summary>
    ''' <param name="provider">API provider</param>
    ''' <returns>Returns a DataListLoadRequest, which is used to invoke GetData from a client.</returns>
    ''' <remarks></remarks>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">List Filter</param>
    ''' <returns>Returns array of CommittedBatchesListRow using default request with filter criteria</returns>
    ''' <remarks></remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CommittedBatchesListFilterData) As CommittedBatchesListRow()
        Dim dataListRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CommittedBatchesList.CreateRequest(provider)
        If filter IsNot Nothing Then
            ' A default filter still fills Parameters, because NUMDAYS and INCLUDEDELETED both
            ' start with values (see the filter class below).
            dataListRequest.Parameters = filter.BuildDataFormItemForFilter()
        End If
        Return CommittedBatchesList.GetRows(provider, dataListRequest)
    End Function

    ''' <summary>
    ''' GetRows
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">DataListLoadRequest</param>
    ''' <returns>Returns array of CommittedBatchesListRow using custom request and filter criteria</returns>
    ''' <remarks>If passes custom request instance that altered, 
    ''' the filter object will be ignore</remarks>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As CommittedBatchesListRow()
        ' Fetches and parses committed batch rows with the shared factory.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of CommittedBatchesListRow)(provider, _rowFactoryDelegate, request)
    End Function

End Class
''' <summary>
''' Represents data stored for each row of CommittedBatchesList data list.
''' </summary>
''' <remarks>Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommittedBatchesListRow

    Private _ID As Guid

    Private _BATCHNUMBER As String

    Private _DESCRIPTION As String

    Private _OWNER As String

    Private _STATUS As String

    Private _CATEGORY As String

    ''' <summary>
    ''' Nullable, so a row without a usable change date can hold no value instead of a placeholder.
    ''' </summary>
    Private _DATECHANGED As Nullable(Of Date)

    ''' <summary>
    ''' Converted from column 7 with the same Guid helper as the ID.
    ''' </summary>
    Private _BATCHDELETERECORDOPERATIONID As Guid

    ''' <summary>
    ''' A Byte, filled by DataListStringValueToByte, so the status code can only hold values 0
    ''' through 255.
    ''' </summary>
    Private _STATUSCODE As Byte

    Private _CONTROLREPORTVISIBLE As Boolean

    Private _EXCEPTIONREPORTVISIBLE As Boolean

    Private _INEXCEPTIONCHAIN As Boolean

    Private _BATCHDESIGN As String

    Private _DATECOMMITTED As Nullable(Of Date)

    Private _ISCUSTOM As Boolean

    Public Sub New()
    End Sub

    Friend Sub New(ByVal dataListRowValues() As String)
        ' The count argument (14) matches the last index read, and positions 0 through 14 are
        ' read.
        DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, CommittedBatchesList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _BATCHNUMBER = dataListRowValues(1)
        _DESCRIPTION = dataListRowValues(2)
        _OWNER = dataListRowValues(3)
        _STATUS = dataListRowValues(4)
        _CATEGORY = dataListRowValues(5)
        _DATECHANGED = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
        _BATCHDELETERECORDOPERATIONID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
        ' STATUSCODE is numeric while STATUS in column 4 stays text, so the row carries both a
        ' display form and a code.
        _STATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(8))
        ' Columns 9 through 11 are Boolean flags, converted one by one with the same helper.
        _CONTROLREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
        _EXCEPTIONREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
        _INEXCEPTIONCHAIN = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
        _BATCHDESIGN = dataListRowValues(12)
        ' Columns 6 and 13 are the two date columns in this row.
        _DATECOMMITTED = DataListUtility.DataListStringValueToDate(dataListRowValues(13))
        ' The last column, 14, is another Boolean.
        _ISCUSTOM = DataListUtility.DataListStringValueToBool(dataListRowValues(14))
    End Sub

    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Public Property BATCHNUMBER() As String
        Get
            Return _BATCHNUMBER
        End Get
        Set(ByVal value As String)
            _BATCHNUMBER = value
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

    Public Property OWNER() As String
        Get
            Return _OWNER
        End Get
        Set(ByVal value As String)
            _OWNER = value
        End Set
    End Property

    Public Property STATUS() As String
        Get
            Return _STATUS
        End Get
        Set(ByVal value As String)
            _STATUS = value
        End Set
    End Property

    Public Property CATEGORY() As String
        Get
            Return _CATEGORY
        End Get
        Set(ByVal value As String)
            _CATEGORY = value
        End Set
    End Property

    Public Property DATECHANGED() As Nullable(Of Date)
        Get
            Return _DATECHANGED
        End Get
        Set(ByVal value As Nullable(Of Date))
            _DATECHANGED = value
        End Set
    End Property

    Public Property BATCHDELETERECORDOPERATIONID() As Guid
        Get
            Return _BATCHDELETERECORDOPERATIONID
        End Get
        Set(ByVal value As Guid)
            _BATCHDELETERECORDOPERATIONID = value
        End Set
    End Property

    Public Property STATUSCODE() As Byte
        Get
            Return _STATUSCODE
        End Get
        Set(ByVal value As Byte)
            _STATUSCODE = value
        End Set
    End Property

    Public Property CONTROLREPORTVISIBLE() As Boolean
        Get
            Return _CONTROLREPORTVISIBLE
        End Get
        Set(ByVal value As Boolean)
            _CONTROLREPORTVISIBLE = value
        End Set
    End Property

    Public Property EXCEPTIONREPORTVISIBLE() As Boolean
        Get
            Return _EXCEPTIONREPORTVISIBLE
        End Get
        Set(ByVal value As Boolean)
            _EXCEPTIONREPORTVISIBLE = value
        End Set
    End Property

    Public Property INEXCEPTIONCHAIN() As Boolean
        Get
            Return _INEXCEPTIONCHAIN
        End Get
        Set(ByVal value As Boolean)
            _INEXCEPTIONCHAIN = value
        End Set
    End Property

    Public Property BATCHDESIGN() As String
        Get
            Return _BATCHDESIGN
        End Get
        Set(ByVal value As String)
            _BATCHDESIGN = value
        End Set
    End Property

    Public Property DATECOMMITTED() As Nullable(Of Date)
        Get
            Return _DATECOMMITTED
        End Get
        Set(ByVal value As Nullable(Of Date))
            _DATECOMMITTED = value
        End Set
    End Property

    Public Property ISCUSTOM() As Boolean
        Get
            Return _ISCUSTOM
        End Get
        Set(ByVal value As Boolean)
            _ISCUSTOM = value
        End Set
    End Property

End Class
''' <summary>
''' CommittedBatchesListFilterData
''' </summary>
''' <remarks>Represents the filter properties for "CommittedBatchesList" data list.<br/>
''' Do not modify the contents of this file. It is automatically generated.</remarks>
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class CommittedBatchesListFilterData

    ''' <summary>
    ''' Each member's value equals its number of days, so Last_30_Days converts to 30.
    ''' </summary>
    Public Enum NUMDAYSVALUES
        Last_7_Days = 7
        Last_30_Days = 30
    End Enum

    ''' <summary>
    ''' Nullable Guid, so BATCHDESIGN is added to the parameters only when a value is assigned.
    ''' </summary>
    Private _BATCHDESIGN As Nullable(Of Guid)

    ''' <summary>
    ''' A String, where Nothing means "not set"; any other string, including one assigned by
    ''' mistake, is passed through as given.
    ''' </summary>
    Private _CATEGORY As String

    ''' <summary>
    ''' Starts at Last_7_Days (7) and, as an enum, is never Nothing, so NUMDAYS is always sent.
    ''' </summary>
    Private _NUMDAYS As NUMDAYSVALUES = NUMDAYSVALUES.Last_7_Days

    ''' <summary>
    ''' Although Nullable, it is initialised to False, so it is sent as False unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Private _INCLUDEDELETED As Nullable(Of Boolean) = False

    Public Property BATCHDESIGN() As Nullable(Of Guid)
        Get
            Return _BATCHDESIGN
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _BATCHDESIGN = value
        End Set
    End Property

    Public Property CATEGORY() As String
        Get
            Return _CATEGORY
        End Get
        Set(ByVal value As String)
            _CATEGORY = value
        End Set
    End Property

    Public Property NUMDAYS() As NUMDAYSVALUES
        Get
            Return _NUMDAYS
        End Get
        Set(ByVal value As NUMDAYSVALUES)
            _NUMDAYS = value
        End Set
    End Property

    Public Property INCLUDEDELETED() As Nullable(Of Boolean)
        Get
            Return _INCLUDEDELETED
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _INCLUDEDELETED = value
        End Set
    End Property

    ''' <summary>
    ''' With default settings the result holds NUMDAYS = Last_7_Days and INCLUDEDELETED = False, and
    ''' leaves out BATCHDESIGN and CATEGORY. Setting CATEGORY adds a third value, and assigning
    ''' Nothing to INCLUDEDELETED drops that value.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim formItem As New DataFormItem
        Dim fieldValue As Object = Nothing

        ' Fields are added in declaration order; each one whose boxed value is Nothing is skipped.
        fieldValue = Me.BATCHDESIGN
        formItem.SetValueIfNotNull("BATCHDESIGN", fieldValue)
        fieldValue = Me.CATEGORY
        formItem.SetValueIfNotNull("CATEGORY", fieldValue)
        fieldValue = Me.NUMDAYS
        formItem.SetValueIfNotNull("NUMDAYS", fieldValue)
        ' An INCLUDEDELETED of Nothing boxes to Nothing and is skipped; False and True are both
        ' sent.
        fieldValue = Me.INCLUDEDELETED
        formItem.SetValueIfNotNull("INCLUDEDELETED", fieldValue)

        'if no values were set, just return a nothing
        If formItem.Values Is Nothing OrElse formItem.Values.Count = 0 Then
            Return Nothing
        End If

        Return formItem

    End Function

End Class

End Namespace
