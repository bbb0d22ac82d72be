' Loads the site hierarchy data list without any filter and maps each returned row to ID, NAME,
' DESCRIPTION and PARENTID. SiteHierarchyList has no filter class, so its one-argument GetRows
' just builds the default request from SpecId and passes it to the request-based GetRows. That
' overload calls DataListServices.GetListRows with the shared factory delegate. Callers who need
' to change the request can take it from CreateRequest first and use the two-argument overload.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SiteHierarchyList
        
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Shared by every call; CreateListRow only forwards each string array to the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SiteHierarchyListRow) = AddressOf CreateListRow
        
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SiteHierarchyListRow
            Return New SiteHierarchyListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' No Parameters are set here, so the request goes out exactly as CreateDataListLoadRequest
        ''' built it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As SiteHierarchyListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SiteHierarchyList.CreateRequest(provider)
            Return SiteHierarchyList.GetRows(provider, request)
        End Function
        
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SiteHierarchyListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SiteHierarchyListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SiteHierarchyListRow
        
        Private _ID As System.Guid
        
        Private _NAME As String
        
        Private _DESCRIPTION As String
        
        ''' <summary>
        ''' Stored as a non-nullable Guid, so whatever DataListStringValueToGuid returns for column
        ''' 3 is kept as it is.
        ''' </summary>
        Private _PARENTID As System.Guid
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Positions 0 (ID) and 3 (PARENTID) are converted to Guid, while 1 (NAME) and 2
        ''' (DESCRIPTION) stay strings. The count check runs first and uses
        ''' SiteHierarchyList.SpecId.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, SiteHierarchyList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            _DESCRIPTION = dataListRowValues(2)
            _PARENTID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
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
        
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set
                _DESCRIPTION = value
            End Set
        End Property
        
        Public Property PARENTID() As System.Guid
            Get
                Return _PARENTID
            End Get
            Set
                _PARENTID = value
            End Set
        End Property
    End Class
End Namespace
