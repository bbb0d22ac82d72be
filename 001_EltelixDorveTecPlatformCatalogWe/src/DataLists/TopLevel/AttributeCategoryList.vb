' Supplies a typed way to load the data list identified by a fixed spec id and to read its rows.
' GetRows(provider) builds a request through CreateRequest and forwards it to the two-argument
' GetRows. That overload hands the provider, the request and a shared factory delegate to
' DataListServices.GetListRows. The delegate points at CreateListRow, which calls the row's Friend
' constructor so that each raw string array from the service becomes an AttributeCategoryListRow.
' Callers that need to adjust the request first can call CreateRequest themselves and pass the
' result to the second overload.
Namespace DataLists.TopLevel
  
  '<summary> This is the class which defines the list </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AttributeCategoryList
  
      ''' <summary>
      ''' Private, so the class cannot be instantiated; every member is Shared.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' Fixed id sent with every request from this class; the row constructor also uses it when
      ''' checking the column count.
      ''' </summary>
      Private Shared ReadOnly _specId As System.Guid = New System.Guid("{89746dfa-4eb9-4081-8706-001256fa947c}")
     ' Define the delegate to create the strongly typed row
      Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AttributeCategoryListRow) = New Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of AttributeCategoryListRow)(AddressOf AttributeCategoryList.CreateListRow)  
      
      'Gets the SpecId for AttributeCategoryList
      Public Shared ReadOnly Property SpecId ( ) As System.Guid
        Get
          ' Returns the same value each time, set once when the type is initialized.
          Return AttributeCategoryList._specId
        End Get
      End Property
  
      ''' <summary>
      ''' Wrapped by _rowFactoryDelegate, so the service can build rows without access to the Friend
      ''' constructor.
      ''' </summary>
      Private Shared Function CreateListRow(ByVal rowValues() As String) As AttributeCategoryListRow
        Return New AttributeCategoryListRow(rowValues)
      End Function
            
      ' Creates the empty request
      Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
        ' specId here resolves to the SpecId property, because VB names are case-insensitive.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, specId)
      End Function
      
      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As AttributeCategoryListRow()
        ' A new request is built on every call, so nothing set on an earlier request carries over.
        Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
        Return GetRows(provider, request)
      End Function

      ' Gets the rows
      Public Overloads Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As AttributeCategoryListRow()
        ' The request is passed through as given, so any changes the caller made to it are kept.
        ' Each returned row is converted inside the row constructor, which the delegate reaches.
        Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AttributeCategoryListRow)(provider, AttributeCategoryList._rowFactoryDelegate, request)
      End Function  

  End Class

  '<summary> This is the class which defines a row in the list </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Partial Public NotInheritable Class AttributeCategoryListRow

    ''' <summary>
        ''' Initializes a new instance of the AttributeCategoryListRow class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the AttributeCategoryListRow class.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)

            ' Ensure the datalink provider returned the expected number of columns 
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(9, dataListRowValues, AttributeCategoryList.SpecId)

            ' Reads positions 0 through 9 in a fixed order that must match the list's output
            ' columns; shifting a column moves every later value into the wrong field. Guid,
            ' Boolean and Int32 columns go through DataListUtility converters, and the remaining
            ' string columns are stored as received.
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = dataListRowValues(1)
            Me._RECORDTYPE = dataListRowValues(2)
            Me._DATATYPE = dataListRowValues(3)
            Me._ONLYALLOWONEPERRECORD = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            ' DATATYPECODE holds the number read from position 5, kept alongside the DATATYPE text
            ' from position 3; the two are read independently.
            Me._DATATYPECODE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
            Me._CONSTITUENTSEARCHLISTCATALOGID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
            Me._CODETABLECATALOGID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
            Me._ATTRIBUTEGROUP = dataListRowValues(8)
            Me._CODETABLEDBNAME = dataListRowValues(9)
        End Sub

        ''' <summary>
        ''' Backing fields, written by the constructor and the setters below.
        ''' </summary>
        Private _ID As System.Guid
        Private _NAME As String
        Private _RECORDTYPE As String
        Private _DATATYPE As String
        Private _ONLYALLOWONEPERRECORD As Boolean
        Private _DATATYPECODE As Int32
        Private _CONSTITUENTSEARCHLISTCATALOGID As System.Guid
        Private _CODETABLECATALOGID As System.Guid
        Private _ATTRIBUTEGROUP As String
        Private _CODETABLEDBNAME As String
        
        ''' <summary>
        ''' Each property is a plain pass-through with an unchecked setter. The public parameterless
        ''' constructor plus these setters let a row be filled without a service call.
        ''' </summary>
        Public Property ID ( ) As System.Guid
            Get   
                Return Me._ID   
            End Get   
            Set (ByVal value As Global.System.Guid)
                Me._ID = value
            End Set   
        End Property   

        Public Property NAME ( ) As String
            Get   
                Return Me._NAME   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._NAME = value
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

            Public Property DATATYPE ( ) As String
            Get   
                Return Me._DATATYPE   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._DATATYPE = value
                End Set   
            End Property   

            Public Property ONLYALLOWONEPERRECORD ( ) As Boolean
            Get   
                Return Me._ONLYALLOWONEPERRECORD   
            End Get   
            Set (ByVal value As Global.System.Boolean)
                Me._ONLYALLOWONEPERRECORD = value
                End Set   
            End Property   

            Public Property DATATYPECODE ( ) As Int32
            Get   
                Return Me._DATATYPECODE   
            End Get   
            Set (ByVal value As Global.System.Int32)
                Me._DATATYPECODE = value
                End Set   
            End Property   

            Public Property CONSTITUENTSEARCHLISTCATALOGID ( ) As System.Guid
            Get   
                Return Me._CONSTITUENTSEARCHLISTCATALOGID   
            End Get   
            Set (ByVal value As Global.System.Guid)
                Me._CONSTITUENTSEARCHLISTCATALOGID = value
                End Set   
            End Property   

            Public Property CODETABLECATALOGID ( ) As System.Guid
            Get   
                Return Me._CODETABLECATALOGID   
            End Get   
            Set (ByVal value As Global.System.Guid)
                Me._CODETABLECATALOGID = value
                End Set   
            End Property   

            Public Property ATTRIBUTEGROUP ( ) As String
            Get   
                Return Me._ATTRIBUTEGROUP   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._ATTRIBUTEGROUP = value
                End Set   
            End Property   

            Public Property CODETABLEDBNAME ( ) As String
            Get   
                Return Me._CODETABLEDBNAME   
            End Get   
            Set (ByVal value As Global.System.String)
                Me._CODETABLEDBNAME = value
            End Set   
        End Property   

  End Class


End Namespace
