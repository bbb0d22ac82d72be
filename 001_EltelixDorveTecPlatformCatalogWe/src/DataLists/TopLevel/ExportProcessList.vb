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
''' Static entry point for one server-side data list. It keeps no per-call state, so every load
''' builds its own request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessList
    
    ''' <summary>
    ''' Assigned once in the shared constructor and read-only afterwards, so every request from this
    ''' class uses the same list id.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Id of the list datalistspec: Export Process List
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Runs once before the type is first used, so SpecId is set before CreateRequest or the row
    ''' constructor reads it.
    ''' </summary>
    Shared Sub New()
        ' Selects the list on the server. The row constructor also passes this id to the column
        ' count check, so it must match the column layout read there.
        _specId = New Guid("05f4b1be-5b7f-42f7-960a-90a11e9860c6")
        
    End Sub
    
    ''' <summary>
    ''' Private, so the class can't be instantiated and is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The row DB type for rows returned from ExportProcessList
    ''' </summary>
    ''' <param name="rowValues">data from the srv collection</param>
    ''' <returns>converts row data to the DB type</returns>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ExportProcessListRow
        Return New ExportProcessListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Create a DataListLoadRequest for the ExportProcessList
    ''' </summary>
    ''' <param name="provider">the DorveTecWebServiceProvider pointing to the web server</param>
    ''' <returns>DataListLoadRequest for this list</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Load rows of the Export Process List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">user filter for the list</param>
    ''' <returns>array of <see cref="ExportProcessListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ExportProcessListFilterData) As ExportProcessListRow()
        Dim request As DataListLoadRequest = CreateRequest(provider)
        ' With no filter, Parameters is left as CreateRequest set it.
        If (Not (filter) Is Nothing) Then
            ' This may assign Nothing, because BuildDataFormItemForFilter returns Nothing when the
            ' item holds no values.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        ' Both overloads end here. A caller that builds its own request skips the filter class and
        ' supplies Parameters directly.
        Return GetRows(provider, request)
    End Function
    
    ''' <summary>
    ''' Load rows of the Export Process List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">defines list and filter (optional)</param>
    ''' <returns>array of <see cref="ExportProcessListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ExportProcessListRow()
        ' Nothing here checks that the request was made for this list's spec id. Use CreateRequest
        ' to get a matching one.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ExportProcessListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
    ''' <summary>
    ''' delegate method for creating a ExportProcessListRow
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ExportProcessListRow) = AddressOf CreateListRow
    
End Class

<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessListRow
    Inherits Object
    
    Private _ID As Guid
    
    Private _Name As String
    
    Private _Description As String
    
    Private _Query_name As String
    
    Private _Query_type As String
    
    Private _OWNERID As Guid
    
    Private _SITES As String
    
    Private _EXPORTDEFINITIONNAME As String
    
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
    ''' Name
    ''' </summary>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me._Name = value
        End Set
    End Property
    
    ''' <summary>
    ''' Description
    ''' </summary>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            Me._Description = value
        End Set
    End Property
    
    ''' <summary>
    ''' Queryname
    ''' </summary>
    Public Property Query_name() As String
        Get
            Return Me._Query_name
        End Get
        Set
            Me._Query_name = value
        End Set
    End Property
    
    ''' <summary>
    ''' Querytype
    ''' </summary>
    Public Property Query_type() As String
        Get
            Return Me._Query_type
        End Get
        Set
            Me._Query_type = value
        End Set
    End Property
    
    ''' <summary>
    ''' OWNER ID
    ''' </summary>
    Public Property OWNERID() As Guid
        Get
            Return Me._OWNERID
        End Get
        Set
            Me._OWNERID = value
        End Set
    End Property
    
    ''' <summary>
    ''' SITES
    ''' </summary>
    Public Property SITES() As String
        Get
            Return Me._SITES
        End Get
        Set
            Me._SITES = value
        End Set
    End Property
    
    ''' <summary>
    ''' EXPORTDEFINITIONNAME
    ''' </summary>
    Public Property EXPORTDEFINITIONNAME() As String
        Get
            Return Me._EXPORTDEFINITIONNAME
        End Get
        Set
            Me._EXPORTDEFINITIONNAME = value
        End Set
    End Property
    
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
        ' tied to the list.
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ExportProcessList.SpecId)
        ' Values are read by position: index 0 is ID and index 7 is EXPORTDEFINITIONNAME. Reading
        ' index 7 needs eight values, or VB throws IndexOutOfRangeException. Changing an index
        ' puts data into the wrong property.
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        ' CType from String to String does no conversion. Text columns, including Nothing, are
        ' stored exactly as received.
        Me._Name = CType(dataListRowValues(1),String)
        Me._Description = CType(dataListRowValues(2),String)
        Me._Query_name = CType(dataListRowValues(3),String)
        Me._Query_type = CType(dataListRowValues(4),String)
        ' The owner id is converted like ID; only the two Guid columns go through DataListUtility.
        Me._OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
        Me._SITES = CType(dataListRowValues(6),String)
        Me._EXPORTDEFINITIONNAME = CType(dataListRowValues(7),String)
    End Sub
    
End Class

''' <summary>
''' FilterData class for Export Process List -- contains UserFilter_DataFormItems
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessListFilterData
    Inherits Object
    
    ''' <summary>
    ''' Values run from 0 to 3. VB does not range-check enums, so an integer cast outside this range
    ''' is still accepted by the property.
    ''' </summary>
    Public Enum SITEFILTERMODEVALUES
        
        [All_Sites] = 0
        
        [My_Site] = 1
        
        [My_SiteS_Branch] = 2
        
        [Selected_Sites] = 3
        
    End Enum
    
    ''' <summary>
    ''' Defaults to All_Sites (0), so a new filter object asks for all sites unless changed.
    ''' </summary>
    Private _SITEFILTERMODE As ExportProcessListFilterData.SITEFILTERMODEVALUES = ExportProcessListFilterData.SITEFILTERMODEVALUES.All_Sites
    
    ''' <summary>
    ''' Site Filter Mode Datalist Filter Field
    ''' </summary>
    Public Property SITEFILTERMODE() As ExportProcessListFilterData.SITEFILTERMODEVALUES
        Get
            Return Me._SITEFILTERMODE
        End Get
        Set
            Me._SITEFILTERMODE = value
        End Set
    End Property
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' build a data form item to represent the filter data
    ''' </summary>
    ''' <returns>the data form item</returns>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' A new item is built on each call, so later edits to the filter object don't change an
        ' item already attached to a request.
        Dim item As DataFormItem = New DataFormItem()
        Dim value As Object = Nothing
        ' A boxed enum is never Nothing, so a value is offered here even at the default.
        value = Me.SITEFILTERMODE
        item.SetValueIfNotNull("SITEFILTERMODE", value)
        ' Returns Nothing rather than an empty item, so the caller ends up with no Parameters
        ' instead of an empty set.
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
