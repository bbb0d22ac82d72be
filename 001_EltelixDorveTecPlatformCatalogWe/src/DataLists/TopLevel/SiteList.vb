' Loads the site data list with no filter and maps each row to ID, Name and Description. SiteList
' builds its request from SpecId, and its two GetRows overloads chain. The provider-only overload
' creates the default request and delegates to the one that calls DataListServices.GetListRows
' with the shared row factory. SiteListRow reads the returned strings by position.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SiteList
        
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Shared by all calls; GetListRows receives it as the factory, and through CreateListRow
        ''' each string array becomes a SiteListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SiteListRow) = AddressOf CreateListRow
        
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SiteListRow
            Return New SiteListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Sets no Parameters, so the request keeps whatever CreateDataListLoadRequest put in it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As SiteListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SiteList.CreateRequest(provider)
            Return SiteList.GetRows(provider, request)
        End Function
        
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SiteListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SiteListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SiteListRow
        
        Private _ID As System.Guid
        
        ''' <summary>
        ''' Mixed-case names here, unlike the upper-case fields of the other rows, so code that
        ''' binds by property name must use Name and Description.
        ''' </summary>
        Private _Name As String
        
        Private _Description As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Only ID goes through a conversion helper. Columns 1 and 2 are copied into Name and
        ''' Description unchanged, so an array of three strings maps index by index onto the three
        ''' fields.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, SiteList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _Name = dataListRowValues(1)
            _Description = dataListRowValues(2)
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set
                _Name = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return _Description
            End Get
            Set
                _Description = value
            End Set
        End Property
    End Class
End Namespace
