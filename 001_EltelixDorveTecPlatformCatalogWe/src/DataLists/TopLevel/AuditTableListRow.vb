Namespace DataLists.TopLevel
  
  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AuditTableList
  
      ''' <summary>
      ''' The constructor is private so that this list is never instantiated. Every member is
      ''' Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Every request built by this class carries this list identifier. Changing it retargets all
      ''' calls.
      ''' </summary>
      Private Shared ReadOnly _specId As System.Guid = New System.Guid("{b6b7bddb-bf9d-4c69-a816-c63d148dbdeb}")
     ' Define the delegate to create the strongly typed row
      Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AuditTableListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AuditTableListRow)(AddressOf AuditTableList.CreateListRow)  
      
      'Gets the SpecId for AuditTableList
      Public Shared ReadOnly Property SpecId ( ) As System.Guid
        Get
          Return AuditTableList._specId
        End Get
      End Property
  
      Private Shared Function CreateListRow(ByVal rowValues() As String) As AuditTableListRow
        Return New AuditTableListRow(rowValues)
      End Function
            
      ' Creates the empty request
      Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, specId)
      End Function
      
      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As AuditTableListRow()
        ' The request has no parameters, so this returns every row the list produces.
        Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        Return GetRows(provider, request)
      End Function

      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As AuditTableListRow()
        ' The shared delegate is reused for every call. Each returned row becomes one
        ' AuditTableListRow.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AuditTableListRow)(provider, AuditTableList._rowFactoryDelegate, request)
      End Function  

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AuditTableListRow

    ''' <summary>
        ''' Initializes a new instance of the AuditTableListRow class.
        ''' </summary>
        Public Sub New()
            ' This leaves Table_name at Nothing and Auditing_enabled at False.
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the AuditTableListRow class.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Ensure the datalink provider returned the expected number of columns 
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, AuditTableList.SpecId)

            ' Indices 0 and 1 are read, so the array must hold at least two values. The table name
            ' must be the first column, and it is kept as the string received.
            Me._Table_name = dataListRowValues(0)
            Me._Auditing_enabled = DataListUtility.DataListStringValueToBool(dataListRowValues(1))
        End Sub

        Private _Table_name As String
        Private _Auditing_enabled As Boolean
        
        Public Property Table_name ( ) As String
            Get   
                Return Me._Table_name   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._Table_name = value
                End Set   
            End Property   

            Public Property Auditing_enabled ( ) As Boolean
            Get   
                Return Me._Auditing_enabled   
            End Get   
            Set (ByVal value As Global.System.Boolean)
                Me._Auditing_enabled = value
            End Set   
        End Property   

  End Class


End Namespace
