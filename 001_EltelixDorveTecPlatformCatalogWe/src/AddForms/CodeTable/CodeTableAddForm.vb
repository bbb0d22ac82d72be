' Maps the add form for a new code table onto a typed object, and back again. The first class
' holds the form's spec id and loads the data through DataFormServices. The data class carries the
' item name, table name, category name and id, description, and a sort type enum. SetValues copies
' each field from a DataFormItem by name, and BuildDataFormItemForSave writes them back under the
' same names. The sort type moves between the form's Byte value and the SORTTYPEIDVALUES enum.
Option Strict Off
Option Explicit On
Option Compare Binary

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.CodeTable
''' <summary>
''' The private constructor leaves only the shared spec id and the load members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CodeTableAddForm

  Private Sub New()
  End Sub

  ''' <summary>
  ''' The data class reports this id as DataFormInstanceID, so loading and saving use the same form.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("c98b98fa-3ec8-4fb3-8261-538294a8f07a")

  Public Shared ReadOnly Property SpecId() As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' Callers can change the returned request and pass it to the two-argument LoadData.
  ''' </summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CodeTableAddFormData
    Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As CodeTableAddFormData
    Return DataFormServices.GetFormData(Of CodeTableAddFormData)(provider, request)
  End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CodeTableAddFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

  Private _ITEMNAME As String
  Public Property ITEMNAME() As String
    Get
      Return _ITEMNAME
    End Get
    Set(ByVal value As String)
      _ITEMNAME = value
    End Set
  End Property

  Private _DBTABLENAME As String
  Public Property DBTABLENAME() As String
    Get
      Return _DBTABLENAME
    End Get
    Set(ByVal value As String)
      _DBTABLENAME = value
    End Set
  End Property

  Private _CODETABLECATEGORY As String
  Public Property CODETABLECATEGORY() As String
    Get
      Return _CODETABLECATEGORY
    End Get
    Set(ByVal value As String)
      _CODETABLECATEGORY = value
    End Set
  End Property

  Private _CODETABLECATEGORYID As System.Nullable(Of System.Guid)
  Public Property CODETABLECATEGORYID() As System.Nullable(Of System.Guid)
    Get
      Return _CODETABLECATEGORYID
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _CODETABLECATEGORYID = value
    End Set
  End Property

  Private _DESCRIPTION As String
  Public Property DESCRIPTION() As String
    Get
      Return _DESCRIPTION
    End Get
    Set(ByVal value As String)
      _DESCRIPTION = value
    End Set
  End Property

  ''' <summary>
  ''' The numbers match the form's stored codes. CodeTableAddFormCodes maps them to display text and
  ''' back.
  ''' </summary>
  Public Enum SORTTYPEIDVALUES As Integer
    Alpha = 0
    User_Defined = 1
  End Enum

  ''' <summary>
  ''' This defaults to Alpha (0), so a new object or a load with no SORTTYPEID field keeps Alpha.
  ''' </summary>
  Private _SORTTYPEID As SORTTYPEIDVALUES = SORTTYPEIDVALUES.Alpha
  Public Property SORTTYPEID() As SORTTYPEIDVALUES
    Get
      Return _SORTTYPEID
    End Get
    Set(ByVal value As SORTTYPEIDVALUES)
      _SORTTYPEID = value
    End Set
  End Property

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' A Nothing reply, or a reply without a DataFormItem, leaves every property at its default.
  ''' </summary>
  Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
    MyBase.New()
    If reply IsNot Nothing Then
      If reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End If
  End Sub

  Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    MyBase.New()
    SetValues(dfi)
  End Sub

  ''' <summary>
  ''' This overload reaches the inherited string version of SetValuesFromDataFormItem.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
    Get
      Return CodeTableAddForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Each property changes only when its field is read successfully. Fields that are absent keep
  ''' their current values.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)
    If dfi Is Nothing Then Return

    Dim o As Object = Nothing
    Dim ofv As DataFormFieldValue = Nothing

    Dim ITEMNAME_sv As String = Nothing
    If dfi.TryGetValueForPropertyAssignment("ITEMNAME", ITEMNAME_sv) Then
      Me.ITEMNAME = ITEMNAME_sv
    End If

    Dim DBTABLENAME_sv As String = Nothing
    If dfi.TryGetValueForPropertyAssignment("DBTABLENAME", DBTABLENAME_sv) Then
      Me.DBTABLENAME = DBTABLENAME_sv
    End If

    Dim CODETABLECATEGORY_sv As String = Nothing
    If dfi.TryGetValueForPropertyAssignment("CODETABLECATEGORY", CODETABLECATEGORY_sv) Then
      Me.CODETABLECATEGORY = CODETABLECATEGORY_sv
    End If

    Dim CODETABLECATEGORYID_gv As Guid = Nothing
    If dfi.TryGetValueForPropertyAssignment("CODETABLECATEGORYID", CODETABLECATEGORYID_gv) Then
      Me.CODETABLECATEGORYID = CODETABLECATEGORYID_gv
    End If

    Dim DESCRIPTION_sv As String = Nothing
    If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", DESCRIPTION_sv) Then
      Me.DESCRIPTION = DESCRIPTION_sv
    End If

    ' The code is read as a Byte and then cast. A byte of 1 gives User_Defined. A byte of 7 still
    ' casts, giving enum value 7, which has no named member.
    Dim SORTTYPEID_dv As Byte = Nothing
    If dfi.TryGetValueForPropertyAssignment("SORTTYPEID", SORTTYPEID_dv) Then
      Me.SORTTYPEID = CType(SORTTYPEID_dv, SORTTYPEIDVALUES)
    End If

  End Sub

  ''' <summary>
  ''' Unset strings and the empty category id reach SetValueIfNotNull as Nothing. SORTTYPEID is a
  ''' boxed enum, so it is never Nothing.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi = New DataFormItem()
    Dim o As Object = Nothing
    o = Me.ITEMNAME
    dfi.SetValueIfNotNull("ITEMNAME", o)
    o = Me.DBTABLENAME
    dfi.SetValueIfNotNull("DBTABLENAME", o)
    o = Me.CODETABLECATEGORY
    dfi.SetValueIfNotNull("CODETABLECATEGORY", o)
    o = Me.CODETABLECATEGORYID
    dfi.SetValueIfNotNull("CODETABLECATEGORYID", o)
    o = Me.DESCRIPTION
    dfi.SetValueIfNotNull("DESCRIPTION", o)
    o = Me.SORTTYPEID
    dfi.SetValueIfNotNull("SORTTYPEID", o)
    Return dfi
  End Function

  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
    SetValues(dataFormItem)
  End Sub

End Class

End Namespace
