' Loads a data list whose rows carry ID, NAME, TYPE and DISPLAYORDER, optionally narrowed by
' folder, record type and an ID set to exclude. The static SelectionsByQueryFolderDataList class
' builds a DataListLoadRequest for its SpecId. It lets SelectionsByQueryFolderDataListFilterData
' turn three nullable GUIDs into the request's Parameters, then asks DataListServices.GetListRows
' to produce rows through the shared row factory delegate. Each SelectionsByQueryFolderDataListRow
' is built from one string array whose positions are fixed, with the GUID and integer columns
' converted by DataListUtility helpers.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByQueryFolderDataList
        
        ''' <summary>
        ''' Read by CreateRequest and by the row constructor's column check, so both refer to the
        ''' same list spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Created once when the class is initialized and reused for every call; it points at
        ''' CreateListRow, which only forwards the array to the Friend row constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SelectionsByQueryFolderDataListRow) = AddressOf CreateListRow
        
        ''' <summary>
        ''' Private so the class cannot be instantiated; all members are Shared.
        ''' </summary>
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SelectionsByQueryFolderDataListRow
            Return New SelectionsByQueryFolderDataListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' The request must exist before Parameters is set, and the filter's item replaces whatever
        ''' Parameters CreateRequest left. Passing Nothing as the filter skips that step.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As SelectionsByQueryFolderDataListFilterData) As SelectionsByQueryFolderDataListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SelectionsByQueryFolderDataList.CreateRequest(provider)
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return SelectionsByQueryFolderDataList.GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Lets a caller who built and changed a request through CreateRequest run it directly; the
        ''' filter overload ends here too.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SelectionsByQueryFolderDataListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SelectionsByQueryFolderDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByQueryFolderDataListRow
        
        Private _ID As System.Guid
        
        Private _NAME As String
        
        ''' <summary>
        ''' TYPE and DISPLAYORDER are plain Integers, so the row cannot represent an absent value;
        ''' whatever DataListStringValueToInt returns for the column is stored.
        ''' </summary>
        Private _TYPE As Integer
        
        Private _DISPLAYORDER As Integer
        
        ''' <summary>
        ''' Leaves all four fields at their type defaults, for building a row without a server
        ''' response.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Column map for one row: 0 ID (Guid), 1 NAME (text), 2 TYPE (Integer), 3 DISPLAYORDER
        ''' (Integer). An array of four strings fills the fields in that order. Adding a column
        ''' means changing both the count passed to the check and this list.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, SelectionsByQueryFolderDataList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            _TYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(dataListRowValues(2))
            _DISPLAYORDER = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(dataListRowValues(3))
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set
                _NAME = value
            End Set
        End Property
        
        Public Property TYPE() As Integer
            Get
                Return _TYPE
            End Get
            Set
                _TYPE = value
            End Set
        End Property
        
        Public Property DISPLAYORDER() As Integer
            Get
                Return _DISPLAYORDER
            End Get
            Set
                _DISPLAYORDER = value
            End Set
        End Property
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByQueryFolderDataListFilterData
        
        Private _FOLDERID As System.Nullable(Of System.Guid)
        
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Like the other two filter fields, it boxes to Nothing in BuildDataFormItemForFilter when
        ''' unset; it holds a single GUID, not a list.
        ''' </summary>
        Private _IDSETTOEXCLUDE As System.Nullable(Of System.Guid)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property FOLDERID() As System.Nullable(Of System.Guid)
            Get
                Return _FOLDERID
            End Get
            Set
                _FOLDERID = value
            End Set
        End Property
        
        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set
                _RECORDTYPEID = value
            End Set
        End Property
        
        Public Property IDSETTOEXCLUDE() As System.Nullable(Of System.Guid)
            Get
                Return _IDSETTOEXCLUDE
            End Get
            Set
                _IDSETTOEXCLUDE = value
            End Set
        End Property
        
        ''' <summary>
        ''' With only FOLDERID set, FOLDERID goes to SetValueIfNotNull with its GUID while
        ''' RECORDTYPEID and IDSETTOEXCLUDE go in as Nothing. With none set, all three calls get
        ''' Nothing, and the method returns Nothing if Values stayed empty.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
            Dim value As System.Object = Nothing
            
            value = Me.FOLDERID
            result.SetValueIfNotNull("FOLDERID", value)
            
            value = Me.RECORDTYPEID
            result.SetValueIfNotNull("RECORDTYPEID", value)
            
            value = Me.IDSETTOEXCLUDE
            result.SetValueIfNotNull("IDSETTOEXCLUDE", value)
            
            If ((result.Values Is Nothing)  _
                        OrElse (result.Values.Count = 0)) Then
                Return Nothing
            Else
                Return result
            End If
        End Function
    End Class
End Namespace
