Namespace DataLists.TopLevel

  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class BatchDesignDisplayTotalAmountList

    ''' <summary>
    ''' The constructor is private so that this list is never instantiated. Every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Every request built by this class carries this list identifier. Changing it retargets all
    ''' calls.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{6960b23c-39dc-414a-88b4-146537948164}")
    ' Define the delegate to create the strongly typed row
    Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchDesignDisplayTotalAmountListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of BatchDesignDisplayTotalAmountListRow)(AddressOf BatchDesignDisplayTotalAmountList.CreateListRow)

    'Gets the SpecId for BatchDesignDisplayTotalAmountList
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return BatchDesignDisplayTotalAmountList._specId
      End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchDesignDisplayTotalAmountListRow
      Return New BatchDesignDisplayTotalAmountListRow(rowValues)
    End Function

    ' Creates the empty request
    Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, specId)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As BatchDesignDisplayTotalAmountListRow()
      ' The request has no parameters, so this fetches the list unfiltered.
      Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      Return GetRows(provider, request)
    End Function

    ' Gets the rows
    Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As BatchDesignDisplayTotalAmountListRow()
      ' The shared delegate is reused for every call. Each returned row becomes one
      ' BatchDesignDisplayTotalAmountListRow.
      Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of BatchDesignDisplayTotalAmountListRow)(provider, BatchDesignDisplayTotalAmountList._rowFactoryDelegate, request)
    End Function

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class BatchDesignDisplayTotalAmountListRow

    ''' <summary>
    ''' Initializes a new instance of the BatchDesignDisplayTotalAmountListRow class.
    ''' </summary>
    Public Sub New()
      ' This leaves ID at Guid.Empty and DISPLAYAMOUNT at False.
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Initializes a new instance of the BatchDesignDisplayTotalAmountListRow class.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)

      ' Ensure the datalink provider returned the expected number of columns
      Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, BatchDesignDisplayTotalAmountList.SpecId)

      ' Indices 0 and 1 are read, so the array must hold at least two values. Columns are matched
      ' by position, so the ID column must come first.
      Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me._DISPLAYAMOUNT = DataListUtility.DataListStringValueToBool(dataListRowValues(1))
    End Sub

    Private _ID As System.Guid
    Private _DISPLAYAMOUNT As Boolean
    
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

  End Class


End Namespace
