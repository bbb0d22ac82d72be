' Carries the values of an editable batch workflow state form, including the ENFORCETOTALMATCHING
' flag, and converts them to and from the DataFormItem used by the web API. A load reaches
' SetValues, either from a constructor or from the SetValuesFromDataFormItem override, and fills
' the properties plus the PERMISSIONS rows, each row through PERMISSIONS_DATAITEM.SetValues. A
' save goes through ToDataFormItem into BuildDataFormItemForSave, which writes the properties and
' asks every row to build its own child item. DataFormInstanceID reports the spec of
' BatchWorkflowStateEditForm3.
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BatchWorkflowState

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStateEditForm3Data
  Inherits EditFormData

  ''' <summary>
  ''' The Boolean and Byte fields are Nullable, so "never loaded" stays distinct from False or 0 and
  ''' is boxed to Nothing on save.
  ''' </summary>
  Private _NAME As String

  Private _ALLOWCOMMIT As System.Nullable(Of Boolean)

  Private _ENFORCETOTALMATCHING As System.Nullable(Of Boolean)

  Private _ISINITIALSTATE As System.Nullable(Of Boolean)

  Private _ALLOWEDIT As System.Nullable(Of Boolean)

  ''' <summary>
  ''' As a Byte, OVERDUEIN can only hold values from 0 through 255.
  ''' </summary>
  Private _OVERDUEIN As System.Nullable(Of Byte)

  ''' <summary>
  ''' Public array field holding the permission rows; loading replaces it as a whole and it is
  ''' Nothing until loaded or assigned.
  ''' </summary>
  Public PERMISSIONS() As PERMISSIONS_DATAITEM

	'********************************************************************************
  ' BatchWorkflowStateEditForm3Data
	'********************************************************************************
  Public Sub New()
    ' Gives Nothing as the base constructor's argument, where the load constructor passes the
    ' request's record ID; nothing is set until a load or assignment.
    MyBase.New(Nothing)
  End Sub

	'********************************************************************************
  ' BatchWorkflowStateEditForm3Data
	'********************************************************************************
  Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
    ' request has to be non-Nothing because its RecordID is read first; a missing reply or reply
    ' item leaves the instance with no values.
    MyBase.New(request.RecordID)
    If reply IsNot Nothing _
    AndAlso reply.DataFormItem IsNot Nothing Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

	'********************************************************************************
  ' BatchWorkflowStateEditForm3Data
	'********************************************************************************
  Public Sub New(dfi As DataFormItem)
    ' With a Nothing item the instance is returned with every property unset, not an exception.
    If dfi IsNot Nothing Then
      SetValues(dfi)
    End If
  End Sub

	'********************************************************************************
  ' BatchWorkflowStateEditForm3Data
	'********************************************************************************
  Public Sub New(dataFormItemXml As String)
    ' Uses the base class's XML overload; this class's override of the DataFormItem overload is
    ' what calls SetValues.
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

	'********************************************************************************
  ' NAME
	'********************************************************************************
  Public Overloads Property NAME() As String
    Get
      Return _NAME
    End Get
    Set(value As String)
      _NAME = value
    End Set
  End Property

	'********************************************************************************
  ' ALLOWCOMMIT
	'********************************************************************************
  Public Overloads Property ALLOWCOMMIT() As System.Nullable(Of Boolean)
    Get
      Return _ALLOWCOMMIT
    End Get
    Set(value As System.Nullable(Of Boolean))
      _ALLOWCOMMIT = value
    End Set
  End Property

	'********************************************************************************
  ' ENFORCETOTALMATCHING
	'********************************************************************************
  Public Overloads Property ENFORCETOTALMATCHING() As System.Nullable(Of Boolean)
    Get
      Return _ENFORCETOTALMATCHING
    End Get
    Set(value As System.Nullable(Of Boolean))
      _ENFORCETOTALMATCHING = value
    End Set
  End Property

	'********************************************************************************
  ' ISINITIALSTATE
	'********************************************************************************
  Public Overloads Property ISINITIALSTATE() As System.Nullable(Of Boolean)
    Get
      Return _ISINITIALSTATE
    End Get
    Set(value As System.Nullable(Of Boolean))
      _ISINITIALSTATE = value
    End Set
  End Property

	'********************************************************************************
  ' ALLOWEDIT
	'********************************************************************************
  Public Overloads Property ALLOWEDIT() As System.Nullable(Of Boolean)
    Get
      Return _ALLOWEDIT
    End Get
    Set(value As System.Nullable(Of Boolean))
      _ALLOWEDIT = value
    End Set
  End Property

	'********************************************************************************
  ' OVERDUEIN
	'********************************************************************************
  Public Overloads Property OVERDUEIN() As System.Nullable(Of Byte)
    Get
      Return _OVERDUEIN
    End Get
    Set(value As System.Nullable(Of Byte))
      _OVERDUEIN = value
    End Set
  End Property

	'********************************************************************************
  ' DataFormInstanceId
	'********************************************************************************
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      ' Returns BatchWorkflowStateEditForm3.SpecId, so this data always identifies that spec.
      Return BatchWorkflowStateEditForm3.SpecId
    End Get
  End Property

	'********************************************************************************
  ' ToDataFormItem
	'********************************************************************************
  Public Overrides Function ToDataFormItem() As DataFormItem
    ' Every call produces a new DataFormItem from the current values.
    Return BuildDataFormItemForSave()
  End Function

	'********************************************************************************
  ' SetValues
	'		This method should only add values to the controls/properties that are out of the box
  ' and not those views that have been extended.
	'********************************************************************************
  Friend Overloads Sub SetValues(dfi As DataFormItem)
    ' Properties change only on a read that returns True, so fields absent from dfi keep their
    ' current values instead of being cleared.
    Dim oValue As Object = Nothing
    Dim dffv As DataFormFieldValue = Nothing
    Dim sValue As String = Nothing
    sValue = Nothing
    sValue = Nothing
    If dfi.TryGetValueForPropertyAssignment(NameOf(NAME), sValue) Then NAME = sValue
    ' The same Boolean buffer is reused for all four flags and set back to False between reads.
    Dim boolValue As Boolean = False
    If dfi.TryGetValueForPropertyAssignment(NameOf(ALLOWCOMMIT), boolValue) Then ALLOWCOMMIT = boolValue
    boolValue = False
    If dfi.TryGetValueForPropertyAssignment(NameOf(ENFORCETOTALMATCHING), boolValue) Then ENFORCETOTALMATCHING = boolValue
    boolValue = False
    If dfi.TryGetValueForPropertyAssignment(NameOf(ISINITIALSTATE), boolValue) Then ISINITIALSTATE = boolValue
    boolValue = False
    If dfi.TryGetValueForPropertyAssignment(NameOf(ALLOWEDIT), boolValue) Then ALLOWEDIT = boolValue
    ' OVERDUEIN is read into a plain Byte and assigned to the nullable property only on success.
    Dim byteValue As Byte = 0
    If dfi.TryGetValueForPropertyAssignment(NameOf(OVERDUEIN), byteValue) Then OVERDUEIN = byteValue
    oValue = Nothing
    dffv = Nothing
    ' The rows are rebuilt only when the field is present, not Nothing or DBNull, and has a
    ' non-Nothing Items; otherwise PERMISSIONS is left untouched.
    If dfi.TryGetValue(NameOf(PERMISSIONS), dffv) Then
      If dffv IsNot Nothing Then
        oValue = dffv.Value
        If oValue IsNot Nothing AndAlso Not oValue Is DBNull.Value Then
          ' Items is looked up by late binding on Object, so a value lacking that member fails at
          ' run time.
          oValue = oValue.Items
          If oValue IsNot Nothing Then
            Dim list As List(Of PERMISSIONS_DATAITEM)
            list = New List(Of PERMISSIONS_DATAITEM)
            ' Each element must be a DataFormItem and becomes one row in order; two child items
            ' give two rows, while an empty Items gives an empty array rather than Nothing.
            For Each childDfi As DataFormItem In CType(oValue, IEnumerable)
              Dim item As PERMISSIONS_DATAITEM
              item = New PERMISSIONS_DATAITEM
              item.SetValues(childDfi)
              list.Add(item)
            Next
            oValue = list.ToArray
            ' Replaces the whole array, dropping any rows it held before.
            PERMISSIONS = CType(oValue, PERMISSIONS_DATAITEM())
          End If
        End If
      End If
    End If
  End Sub

	'********************************************************************************
  ' BuildDataFormItemForSave
	'********************************************************************************
  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi As DataFormItem

    dfi = New DataFormItem
    Dim oValue As Object = Nothing
    ' Each unset Nullable boxes to Nothing, so for instance an ENFORCETOTALMATCHING without a
    ' value is passed on as Nothing, not False.
    oValue = NAME
    dfi.SetValueIfNotNull(NameOf(NAME), oValue)
    oValue = ALLOWCOMMIT
    dfi.SetValueIfNotNull(NameOf(ALLOWCOMMIT), oValue)
    oValue = ENFORCETOTALMATCHING
    dfi.SetValueIfNotNull(NameOf(ENFORCETOTALMATCHING), oValue)
    oValue = ISINITIALSTATE
    dfi.SetValueIfNotNull(NameOf(ISINITIALSTATE), oValue)
    oValue = ALLOWEDIT
    dfi.SetValueIfNotNull(NameOf(ALLOWEDIT), oValue)
    oValue = OVERDUEIN
    dfi.SetValueIfNotNull(NameOf(OVERDUEIN), oValue)
    ' Nothing stays Nothing; otherwise every row is turned into a child item in order, and a
    ' Nothing entry in the array fails when its builder is called.
    oValue = PERMISSIONS
    If oValue IsNot Nothing AndAlso Not oValue Is DBNull.Value Then
      Dim list As List(Of DataFormItem)
      list = New List(Of DataFormItem)
      For Each childItem As PERMISSIONS_DATAITEM In CType(oValue, IEnumerable)
        Dim childDfi As DataFormItem
        childDfi = childItem.BuildDataFormItemForSave
        list.Add(childDfi)
      Next
      ' An empty array is sent as an empty child-item array, unlike the Nothing sent when
      ' PERMISSIONS was never set.
      oValue = list.ToArray
    End If
    dfi.SetValueIfNotNull(NameOf(PERMISSIONS), oValue)
    Return dfi

  End Function

  ''' <summary>
  ''' Routes the base class's DataFormItem load into SetValues, with none of the Nothing check the
  ''' DataFormItem constructor performs.
  ''' </summary>
  Public Overloads Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
    SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' A single permission row with its ID, system role ID, name and grant setting, exchanged as a
  ''' child DataFormItem of PERMISSIONS.
  ''' </summary>
  Public NotInheritable Class PERMISSIONS_DATAITEM


		'********************************************************************************
    ' ID
		'********************************************************************************
    Public Property ID() As System.Nullable(Of System.Guid)
      Get
        Return _ID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _ID = value
      End Set
    End Property

    Private _ID As System.Nullable(Of System.Guid)

		'********************************************************************************
    ' SYSTEMROLEID
		'********************************************************************************
    Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
      Get
        Return _SYSTEMROLEID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _SYSTEMROLEID = value
      End Set
    End Property

    Private _SYSTEMROLEID As System.Nullable(Of System.Guid)

		'********************************************************************************
    ' NAME
		'********************************************************************************
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(value As String)
        _NAME = value
      End Set
    End Property

    Private _NAME As String

		'********************************************************************************
    ' GRANTORDENYVALUES
		'********************************************************************************
    Public Enum GRANTORDENYVALUES As Integer
      ''' <summary>
      ''' GRANTORDENY has no Nullable wrapper, so a row that was never given a value reports Denied,
      ''' the 0 member and enum default.
      ''' </summary>
      Value2 = 2
      Granted = 1
      Denied = 0
    End Enum

		'********************************************************************************
    ' GRANTORDENY
		'********************************************************************************
    Public Property GRANTORDENY() As GRANTORDENYVALUES
      Get
        Return _GRANTORDENY
      End Get
      Set(value As GRANTORDENYVALUES)
        _GRANTORDENY = value
      End Set
    End Property

    Private _GRANTORDENY As GRANTORDENYVALUES

		'********************************************************************************
    ' SetValues
		'		This method should only add values to the controls/properties that are out of the box 
    ' and not those views that have been extended.
		'********************************************************************************
    Friend Sub SetValues(dfi As DataFormItem)
      Dim oValue As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim guidValue As System.Guid
      Dim sValue As String

      oValue = Nothing
      dffv = Nothing
      sValue = Nothing
      guidValue = System.Guid.Empty
      ' The Guid buffer is reset between the ID and SYSTEMROLEID reads, and each nullable property
      ' is set only when its read returns True.
      If dfi.TryGetValueForPropertyAssignment(NameOf(ID), guidValue) Then ID = guidValue
      guidValue = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment(NameOf(SYSTEMROLEID), guidValue) Then SYSTEMROLEID = guidValue
      sValue = Nothing
      If dfi.TryGetValueForPropertyAssignment(NameOf(NAME), sValue) Then NAME = sValue
      oValue = Nothing
      dffv = Nothing
      ' A string is parsed as a member name or a number, so "Denied" and "0" both give Denied;
      ' any other value converts through Integer. An out-of-range number is stored unchecked.
      If dfi.TryGetValue(NameOf(GRANTORDENY), dffv) Then
        If dffv IsNot Nothing Then
          oValue = dffv.Value
          If oValue IsNot Nothing AndAlso Not oValue Is DBNull.Value Then
            If TypeOf oValue Is String Then
              ' Parsing is case-sensitive, so "denied" matches no member and [Enum].Parse throws
              ' ArgumentException.
              GRANTORDENY = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(oValue)), GRANTORDENYVALUES)
            Else
              ' Visual Basic rounds to even here, so a Double 0.5 converts to 0 and gives Denied,
              ' while 1.5 converts to 2 and gives Value2.
              GRANTORDENY = CType(CType(oValue, Integer), GRANTORDENYVALUES)
            End If
          End If
        End If
      End If
    End Sub

		'********************************************************************************
    ' BuildDataFormItemForSave
		'********************************************************************************
    Friend Function BuildDataFormItemForSave() As DataFormItem
      ' Only ID, SYSTEMROLEID and GRANTORDENY are written; NAME is loaded but not included in the
      ' saved row.
      Dim dfi As DataFormItem

      dfi = New DataFormItem
      Dim oValue As Object = Nothing
      oValue = ID
      dfi.SetValueIfNotNull(NameOf(ID), oValue)
      oValue = SYSTEMROLEID
      dfi.SetValueIfNotNull(NameOf(SYSTEMROLEID), oValue)
      ' A boxed enum is never Nothing, so GRANTORDENY is always written, as Denied when it was
      ' never set.
      oValue = GRANTORDENY
      dfi.SetValueIfNotNull(NameOf(GRANTORDENY), oValue)
      Return dfi

    End Function
  End Class


End Class
End Namespace
