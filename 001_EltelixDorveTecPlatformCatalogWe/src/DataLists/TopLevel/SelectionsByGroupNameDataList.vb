' Fetches rows of the data list identified by SpecId and turns each returned string array into a
' typed row with ID and NAME. SelectionsByGroupNameDataList is a static entry point: GetRows with
' a filter builds a request through CreateRequest and attaches the filter's parameter item. It
' then forwards to the request-based GetRows, which hands the provider, the row factory delegate
' and the request to DataListServices.GetListRows. SelectionsByGroupNameDataListFilterData
' supplies the RECORDTYPEID and GROUPNAME parameters. SelectionsByGroupNameDataListRow parses one
' row by position, so the column order of the returned data must match its constructor.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByGroupNameDataList
        
        ''' <summary>
        ''' Shared and ReadOnly, so it can only be set in a shared initializer or constructor;
        ''' CreateRequest and the row constructor's column check both read it through SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Initialized once with the type, so every GetRows call passes the same delegate; its
        ''' signature takes one row's string values and returns a typed row.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SelectionsByGroupNameDataListRow) = AddressOf CreateListRow
        
        ''' <summary>
        ''' Private so the class cannot be instantiated; every member is Shared.
        ''' </summary>
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SelectionsByGroupNameDataListRow
            Return New SelectionsByGroupNameDataListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' A Nothing filter leaves the request's Parameters as CreateRequest produced them. A
        ''' non-null filter replaces them with its item, which is Nothing when that item ended up
        ''' with no values.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As SelectionsByGroupNameDataListFilterData) As SelectionsByGroupNameDataListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SelectionsByGroupNameDataList.CreateRequest(provider)
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return SelectionsByGroupNameDataList.GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Use this overload after calling CreateRequest and adjusting the request yourself; it
        ''' sets no parameters of its own and returns whatever array GetListRows produces.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SelectionsByGroupNameDataListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SelectionsByGroupNameDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByGroupNameDataListRow
        
        Private _ID As System.Guid
        
        Private _NAME As String
        
        ''' <summary>
        ''' Leaves ID and NAME at their type defaults; the parsing constructor below is the one the
        ''' factory delegate reaches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Friend, so only code in this assembly, here CreateListRow, builds rows from raw values.
        ''' Index 0 is converted to a Guid for ID, and index 1 is taken as-is for NAME.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Runs before any index is read. The count passed, 1, equals the highest index read
            ' below, and the other row classes in these lists follow the same pattern.
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, SelectionsByGroupNameDataList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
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
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SelectionsByGroupNameDataListFilterData
        
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        
        Private _GROUPNAME As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set
                _RECORDTYPEID = value
            End Set
        End Property
        
        Public Property GROUPNAME() As String
            Get
                Return _GROUPNAME
            End Get
            Set
                _GROUPNAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same shape as the other filters: the nullable GUID boxes to Nothing when unset,
        ''' GROUPNAME is passed as its string reference, and an item holding no values comes back as
        ''' Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
            Dim value As System.Object = Nothing
            
            value = Me.RECORDTYPEID
            result.SetValueIfNotNull("RECORDTYPEID", value)
            
            value = Me.GROUPNAME
            result.SetValueIfNotNull("GROUPNAME", value)
            
            If ((result.Values Is Nothing)  _
                        OrElse (result.Values.Count = 0)) Then
                Return Nothing
            Else
                Return result
            End If
        End Function
    End Class
End Namespace
