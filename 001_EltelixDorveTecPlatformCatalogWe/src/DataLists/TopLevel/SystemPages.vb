Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace DataLists.TopLevel
#Region "New Pages [R]"

''' <summary>Provides convenient access to get the latest new pages from the catalog.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewPagesList

#Region "Variables"

    '''<summary>Unique ID of this DataList.</summary>
    Private Shared ReadOnly _specId As New Guid("53d94a3c-374b-e011-800f-e40b099227e9")
    ''' <summary>
    ''' Built once when the type is loaded and shared by every call. It only forwards to
    ''' CreateListRow.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of NewPagesListRow)(AddressOf CreateListRow)

#End Region 'Variables

#Region "Properties"

    '''<summary>Unique ID of this DataList.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return NewPagesList._specId
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Private so that no instance can be made; all access goes through the shared members.
    ''' </summary>
    Private Sub New()
        ' static class, empty private constructor
    End Sub

    ''' <summary>Creates a NewPagesListRow from the given array of string values. Values must match SELECT field order.</summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As NewPagesListRow
        Return New NewPagesListRow(rowValues)
    End Function

    ''' <summary>Creates a request to loads the NewPagesList datalist on the server.</summary>
    Public Shared Function CreateRequest( _
            ByVal provider As DorveTecWebServiceProvider _
            ) As DataListLoadRequest
        ' The SpecId Guid is the only thing binding the request to this list. The returned rows
        ' are still parsed with the NewPagesListRow layout.
        Return DataListServices.CreateDataListLoadRequest(provider, NewPagesList.SpecId)
    End Function

    ''' <summary>Runs the NewPagesList datalist on the server using the given filter data.</summary>
    Public Shared Function GetRows( _
           ByVal provider As DorveTecWebServiceProvider, _
           ByVal filter As NewPagesListFilterData _
           ) As NewPagesListRow()
        ' A fresh request is built on each call, so parameters from an earlier call never carry
        ' over.
        Dim request As DataListLoadRequest = NewPagesList.CreateRequest(provider)

        ' Passing no filter object leaves the request with whatever parameters CreateRequest gave
        ' it.
        If Not filter Is Nothing Then
            ' This can be Nothing when the filter yielded no values. The request then carries no
            ' parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If

        ' Both overloads end in the request overload, so changes to how rows are fetched belong
        ' there only.
        Return NewPagesList.GetRows(provider, request)
    End Function

    ''' <summary>Runs the NewPagesList datalist on the server using the given request.</summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewPagesListRow()
        ' Rows come back through _rowFactoryDelegate, so the column rules are those of the
        ' NewPagesListRow string-array constructor.
        Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

#End Region 'Methods

End Class

''' <summary>Represents a row of the NewPagesList datalist.</summary>
<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewPagesListRow

#Region "Variables"

    ''' <summary>
    ''' Field order mirrors the columns read by the string-array constructor: ID 0, NAME 1,
    ''' DESCRIPTION 2, AUTHOR 3, RECORDTYPE 4, DATEADDED 5, INSTALLED 6.
    ''' </summary>
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _RECORDTYPE As String
    Private _DATEADDED As Nullable(Of Date)
    Private _INSTALLED As Boolean

#End Region 'Variables

#Region "Properties"

    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    Public Property AUTHOR() As String
        Get
            Return Me._AUTHOR
        End Get
        Set(ByVal value As String)
            Me._AUTHOR = value
        End Set
    End Property

    Public Property RECORDTYPE() As String
        Get
            Return Me._RECORDTYPE
        End Get
        Set(ByVal value As String)
            Me._RECORDTYPE = value
        End Set
    End Property

    Public Property DATEADDED() As Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property

    Public Property INSTALLED() As Boolean
        Get
            Return Me._INSTALLED
        End Get
        Set(ByVal value As Boolean)
            Me._INSTALLED = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Leaves ID as Guid.Empty, the strings as Nothing, DATEADDED without a value and INSTALLED
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Creates a new row object from the given array of string values. Values must match SELECT field order.</summary>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New()

        ' The reads below use indexes 0 through 6, so the array must hold seven values in SELECT
        ' order; a shorter array throws IndexOutOfRangeException at the first missing index.
        DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewPagesList.SpecId)

        ' Columns are read by position only. If the server adds a column at index 2, the
        ' description text lands in AUTHOR, the author in RECORDTYPE, and the record type text is
        ' parsed as DATEADDED.
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        ' Text columns are stored as received, with no trimming and no conversion of empty text.
        Me._NAME = dataListRowValues(1)
        Me._DESCRIPTION = dataListRowValues(2)
        Me._AUTHOR = dataListRowValues(3)
        Me._RECORDTYPE = dataListRowValues(4)
        Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub

#End Region 'Methods

End Class

''' <summary>Filter data for the NewPagesList datalist.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class NewPagesListFilterData

#Region "Var"

    ''' <summary>
    ''' A new filter asks for the last 30 days, not All. Set SHOWCODE to All (0) to drop the time
    ''' limit, or pass no filter at all to leave the choice to the server.
    ''' </summary>
    Private _SHOWCODE As SHOWCODEVALUES = NewPagesListFilterData.SHOWCODEVALUES.Last_30_Days
    ''' <summary>
    ''' Nullable fields stay out of the request until they are given a value. Assigning Nothing
    ''' later removes them again.
    ''' </summary>
    Private _RECORDTYPEID As Nullable(Of Guid)
    Private _INCLUDEALLPRODUCTS As Nullable(Of Boolean)
    ''' <summary>
    ''' Nothing here checks that DATAWINDOWOPEN comes before DATAWINDOWCLOSE. Both values are sent
    ''' exactly as set.
    ''' </summary>
    Private _DATAWINDOWOPEN As Nullable(Of Date)
    Private _DATAWINDOWCLOSE As Nullable(Of Date)

#End Region 'Var

    Public Property SHOWCODE() As SHOWCODEVALUES
        Get
            Return Me._SHOWCODE
        End Get
        Set(ByVal value As SHOWCODEVALUES)
            Me._SHOWCODE = value
        End Set
    End Property

    Public Property RECORDTYPEID() As Nullable(Of Guid)
        Get
            Return Me._RECORDTYPEID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            Me._RECORDTYPEID = value
        End Set
    End Property

    Public Property INCLUDEALLPRODUCTS() As Nullable(Of Boolean)
        Get
            Return Me._INCLUDEALLPRODUCTS
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me._INCLUDEALLPRODUCTS = value
        End Set
    End Property

    Public Property DATAWINDOWOPEN() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWOPEN
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWOPEN = value
        End Set
    End Property

    Public Property DATAWINDOWCLOSE() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWCLOSE
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWCLOSE = value
        End Set
    End Property

    ''' <summary>
    ''' The filter is Serializable, so a stored filter keeps these numbers. Renumbering or
    ''' reordering members changes what an existing stored filter selects.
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

    ''' <summary>Builds a DataFormItem with the current settings as values.</summary>
    Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem
        Dim result As New DataForms.DataFormItem
        ' One Object variable is reused, so each property is boxed before the null test. This is
        ' what lets unset Nullable values drop out.
        Dim value As Object = Nothing

        ' SHOWCODE is a plain enum, so the boxed value is never Nothing and this key is always
        ' set.
        value = Me.SHOWCODE
        result.SetValueIfNotNull("SHOWCODE", value)
        ' An unset Nullable boxes to Nothing, so SetValueIfNotNull skips any key the caller never
        ' assigned.
        value = Me.RECORDTYPEID
        result.SetValueIfNotNull("RECORDTYPEID", value)
        value = Me.INCLUDEALLPRODUCTS
        result.SetValueIfNotNull("INCLUDEALLPRODUCTS", value)
        value = Me.DATAWINDOWOPEN
        result.SetValueIfNotNull("DATAWINDOWOPEN", value)
        value = Me.DATAWINDOWCLOSE
        result.SetValueIfNotNull("DATAWINDOWCLOSE", value)

        'if there are no values in the collection, pass null so that no filter XML gets passed to the server and default filter values are used
        If (result.Values Is Nothing) OrElse (result.Values.Count = 0) Then
            Return Nothing
        Else
            Return result
        End If
    End Function

End Class
#End Region 'New Pages [R]

#Region "New QueryViews [R]"

''' <summary>Provides convenient access to get the latest new queryviews from the catalog.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewQueryViewsList

#Region "Variables"

    '''<summary>Unique ID of this DataList.</summary>
    Private Shared ReadOnly _specId As New Guid("195c600e-444b-e011-800f-e40b099227e9")
    ''' <summary>
    ''' Built once when the type is loaded. It forwards to CreateListRow, so parsing follows the
    ''' NewQueryViewsListRow constructor.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of NewQueryViewsListRow)(AddressOf CreateListRow)

#End Region 'Variables

#Region "Properties"

    '''<summary>Unique ID of this DataList.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return NewQueryViewsList._specId
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Private so that no instance can be made; all access goes through the shared members.
    ''' </summary>
    Private Sub New()
        ' static class, empty private constructor
    End Sub

    ''' <summary>Creates a NewQueryViewsListRow from the given array of string values. Values must match SELECT field order.</summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As NewQueryViewsListRow
        Return New NewQueryViewsListRow(rowValues)
    End Function

    ''' <summary>Creates a request to loads the NewQueryViewsList datalist on the server.</summary>
    Public Shared Function CreateRequest( _
            ByVal provider As DorveTecWebServiceProvider _
            ) As DataListLoadRequest
        ' The SpecId Guid alone selects the server list; rows are still parsed with the
        ' NewQueryViewsListRow layout.
        Return DataListServices.CreateDataListLoadRequest(provider, NewQueryViewsList.SpecId)
    End Function

    ''' <summary>Runs the NewQueryViewsList datalist on the server using the given filter data.</summary>
    Public Shared Function GetRows( _
           ByVal provider As DorveTecWebServiceProvider, _
           ByVal filter As NewQueryViewsListFilterData _
           ) As NewQueryViewsListRow()
        ' A fresh request per call, so earlier parameters never carry over.
        Dim request As DataListLoadRequest = NewQueryViewsList.CreateRequest(provider)

        If Not filter Is Nothing Then
            ' This can be Nothing when the filter yielded no values, which leaves the request
            ' without parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If

        Return NewQueryViewsList.GetRows(provider, request)
    End Function

    ''' <summary>Runs the NewQueryViewsList datalist on the server using the given request.</summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewQueryViewsListRow()
        Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

#End Region 'Methods

End Class

''' <summary>Represents a row of the NewQueryViewsList datalist.</summary>
<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewQueryViewsListRow

#Region "Variables"

    ''' <summary>
    ''' Same column order as NewPagesListRow: ID 0 through INSTALLED 6.
    ''' </summary>
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _RECORDTYPE As String
    Private _DATEADDED As Nullable(Of Date)
    Private _INSTALLED As Boolean

#End Region 'Variables

#Region "Properties"

    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    Public Property AUTHOR() As String
        Get
            Return Me._AUTHOR
        End Get
        Set(ByVal value As String)
            Me._AUTHOR = value
        End Set
    End Property

    Public Property RECORDTYPE() As String
        Get
            Return Me._RECORDTYPE
        End Get
        Set(ByVal value As String)
            Me._RECORDTYPE = value
        End Set
    End Property

    Public Property DATEADDED() As Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property

    Public Property INSTALLED() As Boolean
        Get
            Return Me._INSTALLED
        End Get
        Set(ByVal value As Boolean)
            Me._INSTALLED = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Leaves ID as Guid.Empty, the strings as Nothing, DATEADDED without a value and INSTALLED
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Creates a new row object from the given array of string values. Values must match SELECT field order.</summary>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New()

        ' Indexes 0 through 6 are read, so seven values are required, in the same order as
        ' NewPagesListRow.
        DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewQueryViewsList.SpecId)

        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._NAME = dataListRowValues(1)
        Me._DESCRIPTION = dataListRowValues(2)
        Me._AUTHOR = dataListRowValues(3)
        Me._RECORDTYPE = dataListRowValues(4)
        Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub

#End Region 'Methods

End Class

''' <summary>Filter data for the NewQueryViewsList datalist.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class NewQueryViewsListFilterData

#Region "Var"

    ''' <summary>
    ''' A new filter asks for the last 30 days; set All (0) to drop the time limit.
    ''' </summary>
    Private _SHOWCODE As SHOWCODEVALUES = NewQueryViewsListFilterData.SHOWCODEVALUES.Last_30_Days
    ''' <summary>
    ''' Unset Nullable fields box to Nothing and are left out of the request.
    ''' </summary>
    Private _RECORDTYPEID As Nullable(Of Guid)
    Private _INCLUDEALLPRODUCTS As Nullable(Of Boolean)
    Private _DATAWINDOWOPEN As Nullable(Of Date)
    ''' <summary>
    ''' There is no ordering check against DATAWINDOWOPEN; both dates are sent as set.
    ''' </summary>
    Private _DATAWINDOWCLOSE As Nullable(Of Date)

#End Region 'Var

    Public Property SHOWCODE() As SHOWCODEVALUES
        Get
            Return Me._SHOWCODE
        End Get
        Set(ByVal value As SHOWCODEVALUES)
            Me._SHOWCODE = value
        End Set
    End Property

    Public Property RECORDTYPEID() As Nullable(Of Guid)
        Get
            Return Me._RECORDTYPEID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            Me._RECORDTYPEID = value
        End Set
    End Property

    Public Property INCLUDEALLPRODUCTS() As Nullable(Of Boolean)
        Get
            Return Me._INCLUDEALLPRODUCTS
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me._INCLUDEALLPRODUCTS = value
        End Set
    End Property

    Public Property DATAWINDOWOPEN() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWOPEN
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWOPEN = value
        End Set
    End Property

    Public Property DATAWINDOWCLOSE() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWCLOSE
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWCLOSE = value
        End Set
    End Property

    ''' <summary>
    ''' Stored through serialization by number, so renumbering changes what saved filters select.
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

    ''' <summary>Builds a DataFormItem with the current settings as values.</summary>
    Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem
        Dim result As New DataForms.DataFormItem
        Dim value As Object = Nothing

        ' A plain enum never boxes to Nothing, so SHOWCODE is always sent.
        value = Me.SHOWCODE
        result.SetValueIfNotNull("SHOWCODE", value)
        value = Me.RECORDTYPEID
        result.SetValueIfNotNull("RECORDTYPEID", value)
        value = Me.INCLUDEALLPRODUCTS
        result.SetValueIfNotNull("INCLUDEALLPRODUCTS", value)
        value = Me.DATAWINDOWOPEN
        result.SetValueIfNotNull("DATAWINDOWOPEN", value)
        value = Me.DATAWINDOWCLOSE
        result.SetValueIfNotNull("DATAWINDOWCLOSE", value)

        'if there are no values in the collection, pass null so that no filter XML gets passed to the server and default filter values are used
        If (result.Values Is Nothing) OrElse (result.Values.Count = 0) Then
            Return Nothing
        Else
            Return result
        End If
    End Function

End Class
#End Region 'New QueryViews [R]

#Region "New Record Operations [R]"

''' <summary>Provides convenient access to get the latest new recordoperations from the catalog.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewRecordOperationsList

#Region "Variables"

    '''<summary>Unique ID of this DataList.</summary>
    Private Shared ReadOnly _specId As New Guid("4e647925-201c-e011-8fd5-e40b099227e9")
    ''' <summary>
    ''' Built once when the type is loaded. It forwards to CreateListRow, so parsing follows the
    ''' NewRecordOperationsListRow constructor.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of NewRecordOperationsListRow)(AddressOf CreateListRow)

#End Region 'Variables

#Region "Properties"

    '''<summary>Unique ID of this DataList.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return NewRecordOperationsList._specId
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Private so that no instance can be made; all access goes through the shared members.
    ''' </summary>
    Private Sub New()
        ' static class, empty private constructor
    End Sub

    ''' <summary>Creates a NewRecordOperationsListRow from the given array of string values. Values must match SELECT field order.</summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As NewRecordOperationsListRow
        Return New NewRecordOperationsListRow(rowValues)
    End Function

    ''' <summary>Creates a request to loads the NewRecordOperationsList datalist on the server.</summary>
    Public Shared Function CreateRequest( _
            ByVal provider As DorveTecWebServiceProvider _
            ) As DataListLoadRequest
        ' The SpecId Guid alone selects the server list; rows are still parsed with the
        ' NewRecordOperationsListRow layout.
        Return DataListServices.CreateDataListLoadRequest(provider, NewRecordOperationsList.SpecId)
    End Function

    ''' <summary>Runs the NewRecordOperationsList datalist on the server using the given filter data.</summary>
    Public Shared Function GetRows( _
           ByVal provider As DorveTecWebServiceProvider, _
           ByVal filter As NewRecordOperationsListFilterData _
           ) As NewRecordOperationsListRow()
        ' A fresh request per call, so earlier parameters never carry over.
        Dim request As DataListLoadRequest = NewRecordOperationsList.CreateRequest(provider)

        If Not filter Is Nothing Then
            ' This can be Nothing when the filter yielded no values, which leaves the request
            ' without parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If

        Return NewRecordOperationsList.GetRows(provider, request)
    End Function

    ''' <summary>Runs the NewRecordOperationsList datalist on the server using the given request.</summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewRecordOperationsListRow()
        Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

#End Region 'Methods

End Class

''' <summary>Represents a row of the NewRecordOperationsList datalist.</summary>
<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewRecordOperationsListRow

#Region "Variables"

    ''' <summary>
    ''' Same column order as NewPagesListRow: ID 0 through INSTALLED 6.
    ''' </summary>
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _RECORDTYPE As String
    Private _DATEADDED As Nullable(Of Date)
    Private _INSTALLED As Boolean

#End Region 'Variables

#Region "Properties"

    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    Public Property AUTHOR() As String
        Get
            Return Me._AUTHOR
        End Get
        Set(ByVal value As String)
            Me._AUTHOR = value
        End Set
    End Property

    Public Property RECORDTYPE() As String
        Get
            Return Me._RECORDTYPE
        End Get
        Set(ByVal value As String)
            Me._RECORDTYPE = value
        End Set
    End Property

    Public Property DATEADDED() As Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property

    Public Property INSTALLED() As Boolean
        Get
            Return Me._INSTALLED
        End Get
        Set(ByVal value As Boolean)
            Me._INSTALLED = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Leaves ID as Guid.Empty, the strings as Nothing, DATEADDED without a value and INSTALLED
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Creates a new row object from the given array of string values. Values must match SELECT field order.</summary>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New()

        ' Indexes 0 through 6 are read, so seven values are required, in the same order as
        ' NewPagesListRow.
        DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewRecordOperationsList.SpecId)

        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._NAME = dataListRowValues(1)
        Me._DESCRIPTION = dataListRowValues(2)
        Me._AUTHOR = dataListRowValues(3)
        Me._RECORDTYPE = dataListRowValues(4)
        Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub

#End Region 'Methods

End Class

''' <summary>Filter data for the NewRecordOperationsList datalist.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class NewRecordOperationsListFilterData

#Region "Var"

    ''' <summary>
    ''' A new filter asks for the last 30 days; set All (0) to drop the time limit.
    ''' </summary>
    Private _SHOWCODE As SHOWCODEVALUES = NewRecordOperationsListFilterData.SHOWCODEVALUES.Last_30_Days
    ''' <summary>
    ''' Unset Nullable fields box to Nothing and are left out of the request.
    ''' </summary>
    Private _RECORDTYPEID As Nullable(Of Guid)
    Private _INCLUDEALLPRODUCTS As Nullable(Of Boolean)
    Private _DATAWINDOWOPEN As Nullable(Of Date)
    ''' <summary>
    ''' There is no ordering check against DATAWINDOWOPEN; both dates are sent as set.
    ''' </summary>
    Private _DATAWINDOWCLOSE As Nullable(Of Date)

#End Region 'Var

    Public Property SHOWCODE() As SHOWCODEVALUES
        Get
            Return Me._SHOWCODE
        End Get
        Set(ByVal value As SHOWCODEVALUES)
            Me._SHOWCODE = value
        End Set
    End Property

    Public Property RECORDTYPEID() As Nullable(Of Guid)
        Get
            Return Me._RECORDTYPEID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            Me._RECORDTYPEID = value
        End Set
    End Property

    Public Property INCLUDEALLPRODUCTS() As Nullable(Of Boolean)
        Get
            Return Me._INCLUDEALLPRODUCTS
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me._INCLUDEALLPRODUCTS = value
        End Set
    End Property

    Public Property DATAWINDOWOPEN() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWOPEN
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWOPEN = value
        End Set
    End Property

    Public Property DATAWINDOWCLOSE() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWCLOSE
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWCLOSE = value
        End Set
    End Property

    ''' <summary>
    ''' Stored through serialization by number, so renumbering changes what saved filters select.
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

    ''' <summary>Builds a DataFormItem with the current settings as values.</summary>
    Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem
        Dim result As New DataForms.DataFormItem
        Dim value As Object = Nothing

        ' A plain enum never boxes to Nothing, so SHOWCODE is always sent.
        value = Me.SHOWCODE
        result.SetValueIfNotNull("SHOWCODE", value)
        value = Me.RECORDTYPEID
        result.SetValueIfNotNull("RECORDTYPEID", value)
        value = Me.INCLUDEALLPRODUCTS
        result.SetValueIfNotNull("INCLUDEALLPRODUCTS", value)
        value = Me.DATAWINDOWOPEN
        result.SetValueIfNotNull("DATAWINDOWOPEN", value)
        value = Me.DATAWINDOWCLOSE
        result.SetValueIfNotNull("DATAWINDOWCLOSE", value)

        'if there are no values in the collection, pass null so that no filter XML gets passed to the server and default filter values are used
        If (result.Values Is Nothing) OrElse (result.Values.Count = 0) Then
            Return Nothing
        Else
            Return result
        End If
    End Function

End Class
#End Region 'New Record Operations [R]

#Region "New Record Types [R]"

''' <summary>Provides convenient access to get the latest new recordtypes from the catalog.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewRecordTypesList

#Region "Variables"

    '''<summary>Unique ID of this DataList.</summary>
    Private Shared ReadOnly _specId As New Guid("affe9fd9-5f1e-e011-bc0d-e40b099227e9")
    ''' <summary>
    ''' Built once when the type is loaded. It forwards to CreateListRow, so parsing follows the
    ''' NewRecordTypesListRow constructor.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of NewRecordTypesListRow)(AddressOf CreateListRow)

#End Region 'Variables

#Region "Properties"

    '''<summary>Unique ID of this DataList.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return NewRecordTypesList._specId
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Private so that no instance can be made; all access goes through the shared members.
    ''' </summary>
    Private Sub New()
        ' static class, empty private constructor
    End Sub

    ''' <summary>Creates a NewRecordTypesListRow from the given array of string values. Values must match SELECT field order.</summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As NewRecordTypesListRow
        Return New NewRecordTypesListRow(rowValues)
    End Function

    ''' <summary>Creates a request to loads the NewRecordTypesList datalist on the server.</summary>
    Public Shared Function CreateRequest( _
            ByVal provider As DorveTecWebServiceProvider _
            ) As DataListLoadRequest
        ' The SpecId Guid alone selects the server list; rows are still parsed with the
        ' NewRecordTypesListRow layout.
        Return DataListServices.CreateDataListLoadRequest(provider, NewRecordTypesList.SpecId)
    End Function

    ''' <summary>Runs the NewRecordTypesList datalist on the server using the given filter data.</summary>
    Public Shared Function GetRows( _
           ByVal provider As DorveTecWebServiceProvider, _
           ByVal filter As NewRecordTypesListFilterData _
           ) As NewRecordTypesListRow()
        ' A fresh request per call, so earlier parameters never carry over.
        Dim request As DataListLoadRequest = NewRecordTypesList.CreateRequest(provider)

        If Not filter Is Nothing Then
            ' This can be Nothing when the filter yielded no values, which leaves the request
            ' without parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If

        Return NewRecordTypesList.GetRows(provider, request)
    End Function

    ''' <summary>Runs the NewRecordTypesList datalist on the server using the given request.</summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewRecordTypesListRow()
        Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

#End Region 'Methods

End Class

''' <summary>Represents a row of the NewRecordTypesList datalist.</summary>
<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewRecordTypesListRow

#Region "Variables"

    ''' <summary>
    ''' Field order mirrors the constructor: ID 0, NAME 1, BASETABLENAME 2, DATEADDED 3.
    ''' </summary>
    Private _ID As Guid
    Private _NAME As String
    Private _BASETABLENAME As String
    Private _DATEADDED As Nullable(Of Date)

#End Region 'Variables

#Region "Properties"

    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Public Property BASETABLENAME() As String
        Get
            Return Me._BASETABLENAME
        End Get
        Set(ByVal value As String)
            Me._BASETABLENAME = value
        End Set
    End Property

    Public Property DATEADDED() As Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Leaves ID as Guid.Empty, NAME and BASETABLENAME as Nothing and DATEADDED without a value.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Creates a new row object from the given array of string values. Values must match SELECT field order.</summary>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New()

        ' Indexes 0 through 3 are read, so four values are required: ID, NAME, BASETABLENAME,
        ' DATEADDED.
        DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, NewRecordTypesList.SpecId)

        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._NAME = dataListRowValues(1)
        Me._BASETABLENAME = dataListRowValues(2)
        ' DATEADDED sits at index 3 here, not 5 as in the other rows, because this list has no
        ' description, author or record type columns.
        Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
    End Sub

#End Region 'Methods

End Class

''' <summary>Filter data for the NewRecordTypesList datalist.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable()> _
Public NotInheritable Class NewRecordTypesListFilterData

#Region "Var"

    ''' <summary>
    ''' This filter has no record type or product scope, so only SHOWCODE and the date window can
    ''' reach the server. A new filter asks for the last 30 days.
    ''' </summary>
    Private _SHOWCODE As SHOWCODEVALUES = NewRecordTypesListFilterData.SHOWCODEVALUES.Last_30_Days
    Private _DATAWINDOWOPEN As Nullable(Of Date)
    ''' <summary>
    ''' There is no ordering check against DATAWINDOWOPEN; both dates are sent as set.
    ''' </summary>
    Private _DATAWINDOWCLOSE As Nullable(Of Date)

#End Region 'Var

    Public Property SHOWCODE() As SHOWCODEVALUES
        Get
            Return Me._SHOWCODE
        End Get
        Set(ByVal value As SHOWCODEVALUES)
            Me._SHOWCODE = value
        End Set
    End Property

    Public Property DATAWINDOWOPEN() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWOPEN
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWOPEN = value
        End Set
    End Property

    Public Property DATAWINDOWCLOSE() As Nullable(Of Date)
        Get
            Return Me._DATAWINDOWCLOSE
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATAWINDOWCLOSE = value
        End Set
    End Property

    ''' <summary>
    ''' Stored through serialization by number, so renumbering changes what saved filters select.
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

    ''' <summary>Builds a DataFormItem with the current settings as values.</summary>
    Friend Function BuildDataFormItemForFilter() As DataForms.DataFormItem
        Dim result As New DataForms.DataFormItem
        Dim value As Object = Nothing

        ' A plain enum never boxes to Nothing, so SHOWCODE is always sent.
        value = Me.SHOWCODE
        result.SetValueIfNotNull("SHOWCODE", value)
        ' Unset window dates box to Nothing and are skipped.
        value = Me.DATAWINDOWOPEN
        result.SetValueIfNotNull("DATAWINDOWOPEN", value)
        value = Me.DATAWINDOWCLOSE
        result.SetValueIfNotNull("DATAWINDOWCLOSE", value)

        'if there are no values in the collection, pass null so that no filter XML gets passed to the server and default filter values are used
        If (result.Values Is Nothing) OrElse (result.Values.Count = 0) Then
            Return Nothing
        Else
            Return result
        End If
    End Function

End Class
#End Region 'New Record Types [R]

#If False Then ' NewReportsList and NewReportsListRow are built from NewReportsList.vb
#Region "New Reports [R]"

''' <summary>Provides convenient access to get the latest new reports from the catalog.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewReportsList

#Region "Variables"

    '''<summary>Unique ID of this DataList.</summary>
    Private Shared ReadOnly _specId As New Guid("fbe10029-0e16-e211-87a6-e40b099227e9")
    ''' <summary>
    ''' Built once when the type is loaded. It forwards to CreateListRow, so parsing follows the
    ''' NewReportsListRow constructor.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As New DataListRowFactoryDelegate(Of NewReportsListRow)(AddressOf CreateListRow)

#End Region 'Variables

#Region "Properties"

    '''<summary>Unique ID of this DataList.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return NewReportsList._specId
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Private so that no instance can be made; all access goes through the shared members.
    ''' </summary>
    Private Sub New()
        ' static class, empty private constructor
    End Sub

    ''' <summary>Creates a NewReportsListRow from the given array of string values. Values must match SELECT field order.</summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As NewReportsListRow
        Return New NewReportsListRow(rowValues)
    End Function

    ''' <summary>Creates a request to loads the NewReportsList datalist on the server.</summary>
    Public Shared Function CreateRequest( _
            ByVal provider As DorveTecWebServiceProvider _
            ) As DataListLoadRequest
        ' The SpecId Guid alone selects the server list; rows are still parsed with the
        ' NewReportsListRow layout.
        Return DataListServices.CreateDataListLoadRequest(provider, NewReportsList.SpecId)
    End Function

    ''' <summary>Runs the NewReportsList datalist on the server using the given filter data.</summary>
    Public Shared Function GetRows( _
           ByVal provider As DorveTecWebServiceProvider, _
           ByVal filter As NewReportsListFilterData _
           ) As NewReportsListRow()
        ' A fresh request per call, so earlier parameters never carry over.
        Dim request As DataListLoadRequest = NewReportsList.CreateRequest(provider)

        If Not filter Is Nothing Then
            ' Whatever the filter builds replaces the request parameters, and that includes
            ' Nothing.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If

        Return NewReportsList.GetRows(provider, request)
    End Function

    ''' <summary>Runs the NewReportsList datalist on the server using the given request.</summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As NewReportsListRow()
        Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
    End Function

#End Region 'Methods

End Class

''' <summary>Represents a row of the NewReportsList datalist.</summary>
<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class NewReportsListRow

#Region "Variables"

    ''' <summary>
    ''' Field order mirrors the constructor: ID 0, NAME 1, DESCRIPTION 2, AUTHOR 3, DATEADDED 4,
    ''' INSTALLED 5.
    ''' </summary>
    Private _ID As Guid
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _AUTHOR As String
    Private _DATEADDED As Nullable(Of Date)
    Private _INSTALLED As Boolean

#End Region 'Variables

#Region "Properties"

    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    Public Property AUTHOR() As String
        Get
            Return Me._AUTHOR
        End Get
        Set(ByVal value As String)
            Me._AUTHOR = value
        End Set
    End Property

    Public Property DATEADDED() As Nullable(Of Date)
        Get
            Return Me._DATEADDED
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._DATEADDED = value
        End Set
    End Property

    Public Property INSTALLED() As Boolean
        Get
            Return Me._INSTALLED
        End Get
        Set(ByVal value As Boolean)
            Me._INSTALLED = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Leaves ID as Guid.Empty, the strings as Nothing, DATEADDED without a value and INSTALLED
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Creates a new row object from the given array of string values. Values must match SELECT field order.</summary>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New()

        ' Indexes 0 through 5 are read, so six values are required. There is no RECORDTYPE column,
        ' which moves DATEADDED to 4 and INSTALLED to 5.
        DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, NewReportsList.SpecId)

        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._NAME = dataListRowValues(1)
        Me._DESCRIPTION = dataListRowValues(2)
        Me._AUTHOR = dataListRowValues(3)
        Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
        Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
    End Sub

#End Region 'Methods

End Class

#End Region 'New Reports [R]
#End If

End Namespace
