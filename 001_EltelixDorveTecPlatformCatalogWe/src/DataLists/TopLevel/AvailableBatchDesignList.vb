' Loads rows of the data list with a fixed spec id and turns each one into an
' AvailableBatchDesignListRow. The single-argument GetRows builds a fresh request through
' CreateRequest and forwards it to the overload that passes the provider, the request and the
' shared factory delegate to DataListServices.GetListRows. The delegate calls CreateListRow, which
' runs the row's Friend constructor on each string array.
Namespace DataLists.TopLevel

  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AvailableBatchDesignList

    ''' <summary>
    ''' Private, so no instances exist; everything is reached through Shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Identifies this list both on outgoing requests and in the row constructor's column-count
    ''' check.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{28ecd371-5177-46ba-87b2-7347674db7dd}")
    ' Define the delegate to create the strongly typed row
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AvailableBatchDesignListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AvailableBatchDesignListRow)(AddressOf AvailableBatchDesignList.CreateListRow)

    'Gets the SpecId for AvailableBatchDesignList
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return AvailableBatchDesignList._specId
      End Get
    End Property

    ''' <summary>
    ''' Target of _rowFactoryDelegate, which lets the service create rows through the Friend
    ''' constructor.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues() As String) As AvailableBatchDesignListRow
      Return New AvailableBatchDesignListRow(rowValues)
    End Function

    ' Creates the empty request
    Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      ' specId matches the SpecId property, since VB is case-insensitive.
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, specId)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As AvailableBatchDesignListRow()
      ' A caller who wants a customized request should call CreateRequest directly and use the
      ' two-argument overload, because this one builds and sends its own request.
      Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      Return GetRows(provider, request)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As AvailableBatchDesignListRow()
      ' The caller's request is forwarded unchanged.
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AvailableBatchDesignListRow)(provider, AvailableBatchDesignList._rowFactoryDelegate, request)
    End Function

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AvailableBatchDesignListRow

    ''' <summary>
    ''' Initializes a new instance of the AvailableBatchDesignListRow class.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Initializes a new instance of the AvailableBatchDesignListRow class.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)

      ' Ensure the datalink provider returned the expected number of columns
      Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, AvailableBatchDesignList.SpecId)

      ' Reads positions 0 through 5, and this order must line up with the list's output columns.
      ' ID and EDITROWDATAFORMINSTANCEID go through the Guid converter, and DISPLAYAMOUNT goes
      ' through the Boolean converter.
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._DISPLAYAMOUNT = DataListUtility.DataListStringValueToBool(dataListRowValues(1))
      ' The three XML columns are kept as raw strings. Nothing here parses or validates them, so
      ' malformed XML only surfaces when a caller parses it.
      Me._SPECXML = dataListRowValues(2)
      Me._EDITROWDATAFORMINSTANCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
      Me._DATAFORMTEMPLATEFORMDEFINITIONXML = dataListRowValues(4)
      Me._FORMDEFINITIONXML = dataListRowValues(5)
    End Sub

    ''' <summary>
    ''' Backing fields, set by the constructor and the setters.
    ''' </summary>
    Private _ID As System.Guid
    Private _DISPLAYAMOUNT As Boolean
    Private _SPECXML As String
    Private _EDITROWDATAFORMINSTANCEID As System.Guid
    Private _DATAFORMTEMPLATEFORMDEFINITIONXML As String
    Private _FORMDEFINITIONXML As String
    
    ''' <summary>
    ''' Properties are plain pass-throughs; setters store any value, including Nothing for the XML
    ''' strings.
    ''' </summary>
    Public Property ID() As System.Guid
      Get
        Return Me._ID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._ID = value
      End Set
    End Property

    Public Property DISPLAYAMOUNT() As Boolean
      Get
        Return Me._DISPLAYAMOUNT
      End Get
      Set(ByVal value As Global.System.Boolean)
        Me._DISPLAYAMOUNT = value
      End Set
    End Property

    Public Property SPECXML() As String
      Get
        Return Me._SPECXML
      End Get
      Set(ByVal value As Global.System.String)
        Me._SPECXML = value
      End Set
    End Property

    Public Property EDITROWDATAFORMINSTANCEID() As System.Guid
      Get
        Return Me._EDITROWDATAFORMINSTANCEID
      End Get
      Set(ByVal value As Global.System.Guid)
        Me._EDITROWDATAFORMINSTANCEID = value
      End Set
    End Property

    Public Property DATAFORMTEMPLATEFORMDEFINITIONXML() As String
      Get
        Return Me._DATAFORMTEMPLATEFORMDEFINITIONXML
      End Get
      Set(ByVal value As Global.System.String)
        Me._DATAFORMTEMPLATEFORMDEFINITIONXML = value
      End Set
    End Property

    Public Property FORMDEFINITIONXML() As String
      Get
        Return Me._FORMDEFINITIONXML
      End Get
      Set(ByVal value As Global.System.String)
        Me._FORMDEFINITIONXML = value
      End Set
    End Property

  End Class


End Namespace
