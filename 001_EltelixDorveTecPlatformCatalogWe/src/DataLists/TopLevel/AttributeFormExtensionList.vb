Namespace DataLists.TopLevel
  
  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AttributeFormExtensionList
  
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
      Private Shared ReadOnly _specId As System.Guid = New System.Guid("{347952e0-67de-40c2-9809-3e9ec5ed1ca0}")
     ' Define the delegate to create the strongly typed row
      Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AttributeFormExtensionListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AttributeFormExtensionListRow)(AddressOf AttributeFormExtensionList.CreateListRow)  
      
      'Gets the SpecId for AttributeFormExtensionList
      Public Shared ReadOnly Property SpecId ( ) As System.Guid
        Get
          Return AttributeFormExtensionList._specId
        End Get
      End Property
  
      Private Shared Function CreateListRow(ByVal rowValues() As String) As AttributeFormExtensionListRow
        Return New AttributeFormExtensionListRow(rowValues)
      End Function
            
      ' Creates the empty request
      Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, specId)
      End Function
      
      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As AttributeFormExtensionListFilterData) As AttributeFormExtensionListRow()
        ' The request starts with no parameters. The filter, if given, is the only source of them
        ' here.
        Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        ' A filter of Nothing leaves the request without parameters, so the list is fetched
        ' unfiltered.
        If filter IsNot Nothing Then
          ' This assignment runs whenever a filter object is passed. A filter with RECORDTYPEID
          ' unset builds Nothing, so Parameters is set to Nothing and the call behaves as if no
          ' filter were given.
          request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        ' The work is handed to the request overload, so both paths map rows through the same
        ' delegate.
        Return GetRows(provider, request)
      End Function

      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As AttributeFormExtensionListRow()
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AttributeFormExtensionListRow)(provider, AttributeFormExtensionList._rowFactoryDelegate, request)
      End Function  

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AttributeFormExtensionListRow

    ''' <summary>
        ''' Initializes a new instance of the AttributeFormExtensionListRow class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the AttributeFormExtensionListRow class.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Ensure the datalink provider returned the expected number of columns 
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, AttributeFormExtensionList.SpecId)

            ' Indices 0 through 5 are read, so the array must hold at least six values, or an
            ' IndexOutOfRangeException is thrown. Columns are matched by position, so their order
            ' must match the list output.
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._EXTENDEDFORMNAME = dataListRowValues(1)
            Me._TABCAPTION = dataListRowValues(2)
            Me._RECORDTYPE = dataListRowValues(3)
            ' Only this column and ID are converted. The other four are kept as the raw strings
            ' received.
            Me._ENABLED = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            Me._RENDERSTYLE = dataListRowValues(5)
        End Sub

        Private _ID As System.Guid
        Private _EXTENDEDFORMNAME As String
        Private _TABCAPTION As String
        Private _RECORDTYPE As String
        Private _ENABLED As Boolean
        Private _RENDERSTYLE As String
        
        Public Property ID ( ) As System.Guid
            Get   
                Return Me._ID   
            End Get   
            Set (ByVal value As Global.System.Guid)
                Me._ID = value
            End Set   
        End Property   

        Public Property EXTENDEDFORMNAME ( ) As String
            Get   
                Return Me._EXTENDEDFORMNAME   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._EXTENDEDFORMNAME = value
                End Set   
            End Property   

            Public Property TABCAPTION ( ) As String
            Get   
                Return Me._TABCAPTION   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._TABCAPTION = value
            End Set   
        End Property   

        Public Property RECORDTYPE ( ) As String
            Get   
                Return Me._RECORDTYPE   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._RECORDTYPE = value
                End Set   
            End Property   

            Public Property ENABLED ( ) As Boolean
            Get   
                Return Me._ENABLED   
            End Get   
            Set (ByVal value As Global.System.Boolean)
                Me._ENABLED = value
                End Set   
            End Property   

            Public Property RENDERSTYLE ( ) As String
            Get   
                Return Me._RENDERSTYLE   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._RENDERSTYLE = value
            End Set   
        End Property   

  End Class

  <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public Partial NotInheritable Class AttributeFormExtensionListFilterData

    ''' <summary>
    ''' Initializes a new instance of the AttributeFormExtensionListFilterData class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
      ' This leaves RECORDTYPEID without a value, so a fresh filter builds Nothing from
      ' BuildDataFormItemForFilter.
      MyBase.New()
    End Sub

#Region " Property accessors "

    ''' <summary>
    ''' This is nullable so that "no filter" can be told apart from a filter on Guid.Empty.
    ''' </summary>
    Private _RECORDTYPEID As System.Nullable(Of System.Guid)

    '<summary>Gets or sets the filter value that will be used for the RECORDTYPEID column.</summary>
    Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
      Get
        Return Me._RECORDTYPEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._RECORDTYPEID = value
      End Set
    End Property
    
#End Region 'Property accessors

#Region " DataForms Related "

    '<summary> This function returns the filter as a DataFormItem object </summary>
    '<returns> A DataFormItem object representing the filter. Nothing if no filter properties were set. </returns>
    Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' A new item is built on every call, so changes to the properties after one call do not
      ' affect an item already returned.
      Dim filter As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Add the values
      Dim o As Object = Nothing
      ' An empty Nullable boxes to Nothing, so an unset RECORDTYPEID reaches SetValueIfNotNull as
      ' Nothing.
      o = Me.RECORDTYPEID
      filter.SetValueIfNotNull("RECORDTYPEID", o)
      ' Get the values collection and if there is anything in it then return the filter, else return nothing
      If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
        ' Returning Nothing lets callers tell that no filter value was set. GetRows then assigns
        ' Nothing to the request parameters.
        Return Nothing
      Else
        Return filter
      End If
    End Function

#End Region 'DataForms Related

  End Class

End Namespace
