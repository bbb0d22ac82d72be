' Loads a data list describing smart fields and converts each row into a SmartFieldListRow with
' eleven typed properties. SmartFieldList follows the request flow of the other lists.
' CreateRequest builds a DataListLoadRequest for SpecId, the filter overload attaches the
' parameter item from SmartFieldListFilterData, and the request overload calls
' DataListServices.GetListRows with the shared row factory. The filter carries a single
' site-filter mode, and because that value is a non-nullable enum, it always reaches
' SetValueIfNotNull as a non-null value.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartFieldList
        
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Created once with the type and passed to GetListRows on every call; CreateListRow behind
        ''' it only forwards the array to the Friend constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SmartFieldListRow) = AddressOf CreateListRow
        
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SmartFieldListRow
            Return New SmartFieldListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Passing Nothing keeps the Parameters from CreateRequest. A newly created filter replaces
        ''' them with the item built from All_Sites, so a null filter and a default filter take
        ''' different paths.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As SmartFieldListFilterData) As SmartFieldListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SmartFieldList.CreateRequest(provider)
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return SmartFieldList.GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Runs any request the caller prepared from CreateRequest, with or without parameters.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SmartFieldListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SmartFieldListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartFieldListRow
        
        Private _ID As System.Guid
        
        Private _SMARTFIELDNAME As String
        
        ''' <summary>
        ''' Nullable, so the row can hold Nothing here; the value comes from
        ''' DataListStringValueToDate on column 2.
        ''' </summary>
        Private _LASTRUNON As System.Nullable(Of System.DateTime)
        
        Private _RECORDTYPE As String
        
        Private _PROCEDURENAME As String
        
        Private _DATATYPE As String
        
        ''' <summary>
        ''' A second GUID besides ID, converted from column 6.
        ''' </summary>
        Private _SMARTFIELDPROCEDUREID As System.Guid
        
        ''' <summary>
        ''' Kept as the raw column 7 string; nothing here parses it.
        ''' </summary>
        Private _SMARTFIELDDATAFORMITEM As String
        
        ''' <summary>
        ''' Boolean, not Nullable, converted from column 8 by DataListStringValueToBool, so no
        ''' absent state survives into the row.
        ''' </summary>
        Private _SYSTEMFIELD As Boolean
        
        ''' <summary>
        ''' Raw text from column 9; any list it contains is not split here.
        ''' </summary>
        Private _SITES As String
        
        Private _SMARTFIELDDESCRIPTION As String
        
        ''' <summary>
        ''' Leaves every field at its type default, for building a row without a server response.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eleven columns, indexes 0 to 10, are read in fixed order: GUIDs at 0 and 6, a date at 2,
        ''' a Boolean at 8 and text everywhere else. For example, dataListRowValues(5) becomes
        ''' DATATYPE unchanged.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Runs before any column is read; 10 is the highest index used below.
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, SmartFieldList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _SMARTFIELDNAME = dataListRowValues(1)
            _LASTRUNON = Eltelix.DorveTec.DataListUtility.DataListStringValueToDate(dataListRowValues(2))
            _RECORDTYPE = dataListRowValues(3)
            _PROCEDURENAME = dataListRowValues(4)
            _DATATYPE = dataListRowValues(5)
            _SMARTFIELDPROCEDUREID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
            _SMARTFIELDDATAFORMITEM = dataListRowValues(7)
            _SYSTEMFIELD = Eltelix.DorveTec.DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            _SITES = dataListRowValues(9)
            _SMARTFIELDDESCRIPTION = dataListRowValues(10)
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property SMARTFIELDNAME() As String
            Get
                Return _SMARTFIELDNAME
            End Get
            Set
                _SMARTFIELDNAME = value
            End Set
        End Property
        
        Public Property LASTRUNON() As System.Nullable(Of System.DateTime)
            Get
                Return _LASTRUNON
            End Get
            Set
                _LASTRUNON = value
            End Set
        End Property
        
        Public Property RECORDTYPE() As String
            Get
                Return _RECORDTYPE
            End Get
            Set
                _RECORDTYPE = value
            End Set
        End Property
        
        Public Property PROCEDURENAME() As String
            Get
                Return _PROCEDURENAME
            End Get
            Set
                _PROCEDURENAME = value
            End Set
        End Property
        
        Public Property DATATYPE() As String
            Get
                Return _DATATYPE
            End Get
            Set
                _DATATYPE = value
            End Set
        End Property
        
        Public Property SMARTFIELDPROCEDUREID() As System.Guid
            Get
                Return _SMARTFIELDPROCEDUREID
            End Get
            Set
                _SMARTFIELDPROCEDUREID = value
            End Set
        End Property
        
        Public Property SMARTFIELDDATAFORMITEM() As String
            Get
                Return _SMARTFIELDDATAFORMITEM
            End Get
            Set
                _SMARTFIELDDATAFORMITEM = value
            End Set
        End Property
        
        Public Property SYSTEMFIELD() As Boolean
            Get
                Return _SYSTEMFIELD
            End Get
            Set
                _SYSTEMFIELD = value
            End Set
        End Property
        
        Public Property SITES() As String
            Get
                Return _SITES
            End Get
            Set
                _SITES = value
            End Set
        End Property
        
        Public Property SMARTFIELDDESCRIPTION() As String
            Get
                Return _SMARTFIELDDESCRIPTION
            End Get
            Set
                _SMARTFIELDDESCRIPTION = value
            End Set
        End Property
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartFieldListFilterData
        
        ''' <summary>
        ''' Defaults to All_Sites (0), so a filter created and sent unchanged still carries a mode.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set
                _SITEFILTERMODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared apart from the enum of the same name in SelectionListFilterData. The two types
        ''' share member names and numbers but are distinct, so moving a value between them needs a
        ''' conversion through the number.
        ''' </summary>
        Public Enum SITEFILTERMODEVALUES
            
            All_Sites = 0
            
            My_Site = 1
            
            My_SiteS_Branch = 2
            
            Selected_Sites = 3
        End Enum
        
        ''' <summary>
        ''' The only property is non-nullable, so value is never Nothing when SetValueIfNotNull is
        ''' called. Whether Nothing is returned depends only on what that call put into Values.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            
            Dim value As System.Object = Nothing
            
            value = Me.SITEFILTERMODE
            result.SetValueIfNotNull("SITEFILTERMODE", value)
            
            If ((result.Values Is Nothing)  _
                        OrElse (result.Values.Count = 0)) Then
                Return Nothing
            Else
                Return result
            End If
        End Function
    End Class
End Namespace
