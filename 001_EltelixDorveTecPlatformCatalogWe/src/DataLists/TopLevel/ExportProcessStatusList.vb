#If Not BB_DISABLE_DATALIST Then
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
''' <summary>
''' Static entry point for the export process status list. It keeps no per-call state; each load
''' builds a fresh request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessStatusList
    
    ''' <summary>
    ''' Assigned once in the shared constructor and never changed, so all requests and row checks
    ''' use one id.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Id of the list datalistspec: Export Process Status List
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Runs once before the type is first used, so SpecId is ready before any request or row is
    ''' built.
    ''' </summary>
    Shared Sub New()
        ' Picks the list on the server. The row constructor checks the column count against this
        ' same id, so the id and the column layout must change together.
        _specId = New Guid("a52ecd26-6840-4480-bd62-c35eeb239cf8")
        
    End Sub
    
    ''' <summary>
    ''' Private, so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The row DB type for rows returned from ExportProcessStatusList
    ''' </summary>
    ''' <param name="rowValues">data from the srv collection</param>
    ''' <returns>converts row data to the DB type</returns>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ExportProcessStatusListRow
        Return New ExportProcessStatusListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Create a DataListLoadRequest for the ExportProcessStatusList
    ''' </summary>
    ''' <param name="provider">the DorveTecWebServiceProvider pointing to the web server</param>
    ''' <returns>DataListLoadRequest for this list</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Load rows of the Export Process Status List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">user filter for the list</param>
    ''' <returns>array of <see cref="ExportProcessStatusListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ExportProcessStatusListFilterData) As ExportProcessStatusListRow()
        Dim request As DataListLoadRequest = CreateRequest(provider)
        ' With no filter, Parameters is left as CreateRequest set it.
        If (Not (filter) Is Nothing) Then
            ' This may assign Nothing when the filter item holds no values.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        ' Both overloads end here. Callers passing their own request bypass the filter class.
        Return GetRows(provider, request)
    End Function
    
    ''' <summary>
    ''' Load rows of the Export Process Status List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">defines list and filter (optional)</param>
    ''' <returns>array of <see cref="ExportProcessStatusListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ExportProcessStatusListRow()
        ' Nothing here checks the request's spec id against this list. Use CreateRequest to get a
        ' matching request.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ExportProcessStatusListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
    ''' <summary>
    ''' delegate method for creating a ExportProcessStatusListRow
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ExportProcessStatusListRow) = AddressOf CreateListRow
    
End Class

''' <summary>
''' Serializable row type. The public constructor lets callers build rows by hand; the Friend
''' constructor fills a row from loaded values.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessStatusListRow
    Inherits Object
    
    Private _ID As Guid
    
    Private _Process_name As String
    
    Private _Status As String
    
    Private _Status_message As String
    
    Private _Started_by As String
    
    Private _Started As Nullable(Of DateTime)
    
    Private _Ended As Nullable(Of DateTime)
    
    Private _Duration As String
    
    Private _Number_of_records_processed As String
    
    Private _Number_of_exception_records As String
    
    Private _Total_count As String
    
    Private _Server_name As String
    
    Private _ImageKey As String
    
    Private _Completed As String
    
    Private _EnableDownload As String
    
    Private _EnableLetterMailMerge As String
    
    Private _EnableLabelMailMerge As String
    
    ''' <summary>
    ''' ID
    ''' </summary>
    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set
            Me._ID = value
        End Set
    End Property
    
    ''' <summary>
    ''' Process Name
    ''' </summary>
    Public Property Process_name() As String
        Get
            Return Me._Process_name
        End Get
        Set
            Me._Process_name = value
        End Set
    End Property
    
    ''' <summary>
    ''' Status
    ''' </summary>
    Public Property Status() As String
        Get
            Return Me._Status
        End Get
        Set
            Me._Status = value
        End Set
    End Property
    
    ''' <summary>
    ''' Status Message
    ''' </summary>
    Public Property Status_message() As String
        Get
            Return Me._Status_message
        End Get
        Set
            Me._Status_message = value
        End Set
    End Property
    
    ''' <summary>
    ''' Started By
    ''' </summary>
    Public Property Started_by() As String
        Get
            Return Me._Started_by
        End Get
        Set
            Me._Started_by = value
        End Set
    End Property
    
    ''' <summary>
    ''' Started
    ''' </summary>
    Public Property Started() As Nullable(Of DateTime)
        Get
            Return Me._Started
        End Get
        Set
            Me._Started = value
        End Set
    End Property
    
    ''' <summary>
    ''' Ended
    ''' </summary>
    Public Property Ended() As Nullable(Of DateTime)
        Get
            Return Me._Ended
        End Get
        Set
            Me._Ended = value
        End Set
    End Property
    
    ''' <summary>
    ''' Duration
    ''' </summary>
    Public Property Duration() As String
        Get
            Return Me._Duration
        End Get
        Set
            Me._Duration = value
        End Set
    End Property
    
    ''' <summary>
    ''' Number of Records Processed
    ''' </summary>
    Public Property Number_of_records_processed() As String
        Get
            Return Me._Number_of_records_processed
        End Get
        Set
            Me._Number_of_records_processed = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exceptions
    ''' </summary>
    Public Property Number_of_exception_records() As String
        Get
            Return Me._Number_of_exception_records
        End Get
        Set
            Me._Number_of_exception_records = value
        End Set
    End Property
    
    ''' <summary>
    ''' Total Count
    ''' </summary>
    Public Property Total_count() As String
        Get
            Return Me._Total_count
        End Get
        Set
            Me._Total_count = value
        End Set
    End Property
    
    ''' <summary>
    ''' Server Name
    ''' </summary>
    Public Property Server_name() As String
        Get
            Return Me._Server_name
        End Get
        Set
            Me._Server_name = value
        End Set
    End Property
    
    ''' <summary>
    ''' Dynamic Image Key
    ''' </summary>
    Public Property ImageKey() As String
        Get
            Return Me._ImageKey
        End Get
        Set
            Me._ImageKey = value
        End Set
    End Property
    
    ''' <summary>
    ''' Completed
    ''' </summary>
    Public Property Completed() As String
        Get
            Return Me._Completed
        End Get
        Set
            Me._Completed = value
        End Set
    End Property
    
    ''' <summary>
    ''' Enable Download
    ''' </summary>
    Public Property EnableDownload() As String
        Get
            Return Me._EnableDownload
        End Get
        Set
            Me._EnableDownload = value
        End Set
    End Property
    
    ''' <summary>
    ''' Enable Letter Mail Merge
    ''' </summary>
    Public Property EnableLetterMailMerge() As String
        Get
            Return Me._EnableLetterMailMerge
        End Get
        Set
            Me._EnableLetterMailMerge = value
        End Set
    End Property
    
    ''' <summary>
    ''' Enable Label Mail Merge
    ''' </summary>
    Public Property EnableLabelMailMerge() As String
        Get
            Return Me._EnableLabelMailMerge
        End Get
        Set
            Me._EnableLabelMailMerge = value
        End Set
    End Property
    
    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="dataListRowValues">data from data list loader</param>
    Friend Sub New(ByVal dataListRowValues As String())
        MyBase.New
        ' Runs before any column is read and is given this list's spec id, so a failure can be
        ' traced to the list.
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ExportProcessStatusList.SpecId)
        ' Values are read by position, from index 0 (ID) to index 16 (EnableLabelMailMerge).
        ' Reading index 16 needs seventeen values, or VB throws IndexOutOfRangeException.
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._Process_name = CType(dataListRowValues(1),String)
        Me._Status = CType(dataListRowValues(2),String)
        Me._Status_message = CType(dataListRowValues(3),String)
        Me._Started_by = CType(dataListRowValues(4),String)
        ' Only Started and Ended are converted, to Nullable(Of DateTime). The duration, counts and
        ' flags stay as text, so callers must parse them themselves.
        Me._Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        Me._Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
        ' Duration is kept as the text received and is not computed from Started and Ended.
        Me._Duration = CType(dataListRowValues(7),String)
        ' The counts are strings, so "12" and "012" compare as different values. Parse them before
        ' doing arithmetic or sorting.
        Me._Number_of_records_processed = CType(dataListRowValues(8),String)
        Me._Number_of_exception_records = CType(dataListRowValues(9),String)
        Me._Total_count = CType(dataListRowValues(10),String)
        Me._Server_name = CType(dataListRowValues(11),String)
        Me._ImageKey = CType(dataListRowValues(12),String)
        ' The Completed and Enable* flags are strings, not Booleans. Callers decide which text
        ' means true.
        Me._Completed = CType(dataListRowValues(13),String)
        Me._EnableDownload = CType(dataListRowValues(14),String)
        Me._EnableLetterMailMerge = CType(dataListRowValues(15),String)
        Me._EnableLabelMailMerge = CType(dataListRowValues(16),String)
    End Sub
    
End Class

''' <summary>
''' FilterData class for Export Process Status List -- contains UserFilter_DataFormItems
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessStatusListFilterData
    Inherits Object
    
    ''' <summary>
    ''' Values run from 0 to 2. VB does not range-check enums, so other integers cast to this type
    ''' are still accepted.
    ''' </summary>
    Public Enum StatusCodeVALUES
        
        [Completed] = 0
        
        [Running] = 1
        
        [Did_Not_Finish] = 2
        
    End Enum
    
    ''' <summary>
    ''' There is no initializer, so this defaults to 0 (Completed). A new filter asks for completed
    ''' processes unless StatusCode is set.
    ''' </summary>
    Private _StatusCode As ExportProcessStatusListFilterData.StatusCodeVALUES
    
    ''' <summary>
    ''' Status Code
    ''' </summary>
    Public Property StatusCode() As ExportProcessStatusListFilterData.StatusCodeVALUES
        Get
            Return Me._StatusCode
        End Get
        Set
            Me._StatusCode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Default contructor
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' build a data form item to represent the filter data
    ''' </summary>
    ''' <returns>the data form item</returns>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' A new item is built on each call, so later edits to the filter don't affect items
        ' already attached to requests.
        Dim item As DataFormItem = New DataFormItem()
        Dim value As Object = Nothing
        ' A boxed enum is never Nothing, so a status is offered here even when left at the
        ' default.
        value = Me.StatusCode
        item.SetValueIfNotNull("StatusCode", value)
        ' Returns Nothing rather than an empty item, so the caller sets Parameters to Nothing.
        If ((item.Values Is Nothing)  _
                    OrElse (item.Values.Count = 0)) Then
            Return Nothing
        Else
            Return item
        End If
    End Function
    
End Class
End Namespace
#End If
