' Loads the Title Code and Gender data list as typed rows. TitleCodeAndGenderList builds a
' DataListLoadRequest for its spec ID, attaches parameters built from a
' TitleCodeAndGenderListFilterData when one is given, and passes the request and a row-factory
' delegate to DataListServices.GetListRows. That call turns each row of string values into an
' object through the delegate. TitleCodeAndGenderListRow then parses those strings by position
' into typed properties.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Namespace DataLists.TopLevel
''' <summary>
''' Gets Title Code and Gender.
''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class TitleCodeAndGenderList

  ''' <summary>
  ''' Private, so the class cannot be instantiated; every member is Shared.
  ''' </summary>
  Private Sub New()
  End sub
	
  Private Shared ReadOnly _specId As Guid
  ''' <summary>
  ''' Binds the row factory once for the type, before any shared member runs, so GetRows never
  ''' passes a Nothing delegate. A Shared ReadOnly field may only be assigned here or in its
  ''' initializer.
  ''' </summary>
  Shared Sub New()
    _rowFactoryDelegate = AddressOf CreateListRow
  End Sub 
	
  ''' <summary>
  ''' Gets Guid value for the spec ID used by the data list.
  ''' </summary>
  Public Shared ReadOnly Property SpecId() As Guid
    get
      return _specId
    End Get
  End Property

  ''' <summary>
  ''' Target of the row-factory delegate: turns one row's raw string values into a row object.
  ''' </summary>
  Private Shared Function CreateListRow(rowValues() as String) As TitleCodeAndGenderListRow
    return New TitleCodeAndGenderListRow(rowValues)
  End Function
  
  Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of TitleCodeAndGenderListRow)
	
  Public Shared Function CreateRequest(provider as DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
    Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
  End Function
    
  Public Shared Function GetRows(provider as DorveTecWebServiceProvider, filter As TitleCodeAndGenderListFilterData) As TitleCodeAndGenderListRow()
	
    Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
    ' A Nothing filter leaves the request parameters untouched. A filter with no values set also
    ' ends up as Nothing parameters, because BuildDataFormItemForFilter returns Nothing in that
    ' case.
    If (filter Is Nothing = False) Then
      request.Parameters = filter.BuildDataFormItemForFilter()
	  End If

    Return GetRows(provider, request)
    
  End Function
  
  ''' <summary>
  ''' Overload for callers that build or adjust the request themselves, for example starting from
  ''' CreateRequest.
  ''' </summary>
  Public Shared Function GetRows(provider as DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As TitleCodeAndGenderListRow()
    Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
  End Function
End Class 

''' <summary>
''' Columns returned by Title Code and Gender list.
''' </summary>
<Serializable()> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class TitleCodeAndGenderListRow
	
	Public Sub new()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues() As String)
    ' The row's column count is checked against the list's SpecId before any value is read.
    Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, TitleCodeAndGenderList.SpecId)
    
    ' Columns are read by position: 0 ID, 1 DESCRIPTION, 2 ACTIVE, 3 GENDER. Changing the list's
    ' output order means changing these indexes.
    _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
    _DESCRIPTION = dataListRowValues(1)
    _ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
    _GENDER = dataListRowValues(3)
	End Sub
	
  
  Private _ID As Guid
  Public Property ID() As Guid
    Get
      return _ID
    End Get
    Set
      _ID = value
    End Set
  End Property

  
  Private _DESCRIPTION As String
  Public Property DESCRIPTION() As String
    Get
      return _DESCRIPTION
    End Get
    Set
      _DESCRIPTION = value
    End Set
  End Property

  
  Private _ACTIVE As Boolean
  Public Property ACTIVE() As Boolean
    Get
      return _ACTIVE
    End Get
    Set
      _ACTIVE = value
    End Set
  End Property

  
  Private _GENDER As String
  Public Property GENDER() As String
    Get
      return _GENDER
    End Get
    Set
      _GENDER = value
    End Set
  End Property


End Class

''' <summary>
''' Filter fields for Title Code and Gender list.
''' </summary>
<Serializable()> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class TitleCodeAndGenderListFilterData
  
  ''' <summary>
  ''' Both filter values start as Nothing, meaning not set. Unlike ResponseCategoryListFilterData,
  ''' INCLUDEINACTIVE has no default of True here.
  ''' </summary>
  Private _INCLUDEINACTIVE As Boolean?
  Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
    Get
      return _INCLUDEINACTIVE
    End Get
    Set
      _INCLUDEINACTIVE = value
    End Set
  End Property
  
  Private _ID As Guid?
  Public Property ID() As System.Nullable(Of Guid)
    Get
      return _ID
    End Get
    Set
      _ID = value
    End Set
  End Property
  
  ''' <summary>
  ''' Each property goes to SetValueIfNotNull under its own field name. For example, INCLUDEINACTIVE
  ''' = False with ID unset gives an item whose only value is INCLUDEINACTIVE. With both unset the
  ''' method returns Nothing.
  ''' </summary>
  Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem 
    
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim oValueToSave As Object = Nothing 
    
    oValueToSave = INCLUDEINACTIVE
    dfi.SetValueIfNotNull("INCLUDEINACTIVE", oValueToSave)
    
    oValueToSave = ID
    dfi.SetValueIfNotNull("ID", oValueToSave)
    
    'If no properties of the FilterData object were set,
    'return nothing instead of an empty data form instance.
    If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
      Return Nothing
    Else
      Return dfi
    End If
    
  End Function
End Class
End Namespace
