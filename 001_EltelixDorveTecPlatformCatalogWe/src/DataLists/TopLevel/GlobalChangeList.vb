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
''' Static entry point for the global change list. It keeps no per-call state, so each load builds
''' its own request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeList
    
    ''' <summary>
    ''' Assigned once in the shared constructor and never changed afterwards.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Id of the list datalistspec: GlobalChangeList
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Runs once before first use, so SpecId is set before requests or row checks read it.
    ''' </summary>
    Shared Sub New()
        ' Picks the list on the server. The row constructor validates the column count against
        ' this id, so the id and the column layout must change together.
        _specId = New Guid("155a12ba-2d02-447b-8441-d31ec6d4b101")
        
    End Sub
    
    ''' <summary>
    ''' Private, so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The row DB type for rows returned from GlobalChangeList
    ''' </summary>
    ''' <param name="rowValues">data from the srv collection</param>
    ''' <returns>converts row data to the DB type</returns>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As GlobalChangeListRow
        Return New GlobalChangeListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Create a DataListLoadRequest for the GlobalChangeList
    ''' </summary>
    ''' <param name="provider">the DorveTecWebServiceProvider pointing to the web server</param>
    ''' <returns>DataListLoadRequest for this list</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Load rows of the GlobalChangeList
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">user filter for the list</param>
    ''' <returns>array of <see cref="GlobalChangeListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As GlobalChangeListFilterData) As GlobalChangeListRow()
        Dim request As DataListLoadRequest = CreateRequest(provider)
        ' With no filter, Parameters is left as CreateRequest set it.
        If (Not (filter) Is Nothing) Then
            ' This may assign Nothing when the filter item holds no values.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        ' Both overloads end here. A caller-built request bypasses the filter class.
        Return GetRows(provider, request)
    End Function
    
    ''' <summary>
    ''' Load rows of the GlobalChangeList
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">defines list and filter (optional)</param>
    ''' <returns>array of <see cref="GlobalChangeListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As GlobalChangeListRow()
        ' Nothing here checks the request's spec id. Use CreateRequest to get a request for this
        ' list.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of GlobalChangeListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
    ''' <summary>
    ''' delegate method for creating a GlobalChangeListRow
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of GlobalChangeListRow) = AddressOf CreateListRow
    
End Class

<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeListRow
    Inherits Object
    
    Private _ID As Guid
    
    Private _GLOBALCHANGENAME As String
    
    Private _DISPLAYNAME As String
    
    Private _GLOBALCHANGEPROCEDUREID As Guid
    
    Private _GLOBALCHANGEDATAFORMITEM As String
    
    Private _LASTRUNON As Nullable(Of DateTime)
    
    Private _OWNERID As Guid
    
    Private _SITES As String
    
    Private _OWNER As String
    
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
    ''' Globalchangename
    ''' </summary>
    Public Property GLOBALCHANGENAME() As String
        Get
            Return Me._GLOBALCHANGENAME
        End Get
        Set
            Me._GLOBALCHANGENAME = value
        End Set
    End Property
    
    ''' <summary>
    ''' NAME
    ''' </summary>
    Public Property DISPLAYNAME() As String
        Get
            Return Me._DISPLAYNAME
        End Get
        Set
            Me._DISPLAYNAME = value
        End Set
    End Property
    
    ''' <summary>
    ''' PROCEDURENAME
    ''' </summary>
    Public Property GLOBALCHANGEPROCEDUREID() As Guid
        Get
            Return Me._GLOBALCHANGEPROCEDUREID
        End Get
        Set
            Me._GLOBALCHANGEPROCEDUREID = value
        End Set
    End Property
    
    ''' <summary>
    ''' DATAFORMITEMDESCRIPTION
    ''' </summary>
    Public Property GLOBALCHANGEDATAFORMITEM() As String
        Get
            Return Me._GLOBALCHANGEDATAFORMITEM
        End Get
        Set
            Me._GLOBALCHANGEDATAFORMITEM = value
        End Set
    End Property
    
    ''' <summary>
    ''' LASTRUNON
    ''' </summary>
    Public Property LASTRUNON() As Nullable(Of DateTime)
        Get
            Return Me._LASTRUNON
        End Get
        Set
            Me._LASTRUNON = value
        End Set
    End Property
    
    ''' <summary>
    ''' OWNERID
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
    ''' OWNER
    ''' </summary>
    Public Property OWNER() As String
        Get
            Return Me._OWNER
        End Get
        Set
            Me._OWNER = value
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
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, GlobalChangeList.SpecId)
        ' Values are read by position, from index 0 (ID) to index 8 (OWNER). Reading index 8 needs
        ' nine values, or VB throws IndexOutOfRangeException.
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._GLOBALCHANGENAME = CType(dataListRowValues(1),String)
        Me._DISPLAYNAME = CType(dataListRowValues(2),String)
        ' Three columns (ID, the procedure id and OWNERID) are converted to Guid. Moving one of
        ' their indexes would send text into a Guid conversion.
        Me._GLOBALCHANGEPROCEDUREID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
        Me._GLOBALCHANGEDATAFORMITEM = CType(dataListRowValues(4),String)
        ' LASTRUNON is Nullable(Of DateTime) so that a row with no date can be represented.
        Me._LASTRUNON = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
        Me._OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
        ' SITES is kept as a single string. It is not split into separate site ids here.
        Me._SITES = CType(dataListRowValues(7),String)
        Me._OWNER = CType(dataListRowValues(8),String)
    End Sub
    
End Class

''' <summary>
''' FilterData class for a list -- contains UserFilter_DataFormItems
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeListFilterData
    Inherits Object
    
    ''' <summary>
    ''' Values run from 0 to 3. VB does not range-check enums, so other cast integers are still
    ''' accepted.
    ''' </summary>
    Public Enum SITEFILTERMODEVALUES
        
        [All_Sites] = 0
        
        [My_Site] = 1
        
        [My_SiteS_Branch] = 2
        
        [Selected_Sites] = 3
        
    End Enum
    
    ''' <summary>
    ''' Defaults to All_Sites (0), so a new filter asks for all sites unless changed.
    ''' </summary>
    Private _SITEFILTERMODE As GlobalChangeListFilterData.SITEFILTERMODEVALUES = GlobalChangeListFilterData.SITEFILTERMODEVALUES.All_Sites
    
    ''' <summary>
    ''' Site Filter Mode Datalist Filter Field
    ''' </summary>
    Public Property SITEFILTERMODE() As GlobalChangeListFilterData.SITEFILTERMODEVALUES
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
        ' A new item is built on each call, so edits to the filter don't reach requests already
        ' built.
        Dim item As DataFormItem = New DataFormItem()
        Dim value As Object = Nothing
        ' A boxed enum is never Nothing, so a mode is offered here even at the default.
        value = Me.SITEFILTERMODE
        item.SetValueIfNotNull("SITEFILTERMODE", value)
        ' Returns Nothing rather than an empty item, so the caller ends up with no Parameters.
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
