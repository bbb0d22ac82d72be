' Maps the form that picks output templates for a mail-merge letter run onto a typed object, and
' back again. The first class only holds the form's spec id and loads it through DataFormServices.
' The data class carries a table key and an array of template rows. Each row has a selection flag,
' two ids, a name and a records string. SetValues reads a DataFormItem into these members, and
' BuildDataFormItemForSave writes them back by the same field names. Loading and saving are
' symmetric: a field that is read under a name is written under that same name.
Option Strict Off
Option Explicit On
Option Compare Binary

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Collections
Imports System.Linq

Namespace AddForms.BusinessProcessOutput
''' <summary>
''' Its constructor is private, so only the shared load members are used.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddForm

  Private Sub New()
  End Sub

  ''' <summary>
  ''' DataFormInstanceID returns this id, which ties a saved object to the form it was loaded from.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("80d09510-d2df-40c8-b309-e20bd41f8f5e")

  Public Shared ReadOnly Property SpecId() As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' Build a request here to change it before calling the two-argument LoadData. The one-argument
  ''' LoadData does both steps together.
  ''' </summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData
    Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData
    Return DataFormServices.GetFormData(Of BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData)(provider, request)
  End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLetterFilesAddFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

  ''' <summary>
  ''' This is Nothing until a load supplies the field or a caller assigns it. Saving sends Nothing
  ''' and an empty array differently.
  ''' </summary>
  Public BUSINESSPROCESSOUTPUTTEMPLATES As BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM()

  ''' <summary>
  ''' This holds no value unless the TABLEKEY field is read or set. An unset key boxes to Nothing
  ''' when saving.
  ''' </summary>
  Private _TABLEKEY As System.Nullable(Of System.Guid)
  Public Property TABLEKEY() As System.Nullable(Of System.Guid)
    Get
      Return _TABLEKEY
    End Get
    Set(ByVal value As System.Nullable(Of System.Guid))
      _TABLEKEY = value
    End Set
  End Property

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' A Nothing reply, or a reply with no DataFormItem, leaves every member at its default.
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
  ''' The string overload it calls is inherited. This class overrides only the DataFormItem
  ''' overload, which leads to SetValues.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
    Get
      Return BusinessProcessOutputMailMergeMultipleLetterFilesAddForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' A Nothing item returns at once. After that, the template list and the table key are read
  ''' independently. A missing template field keeps the old array, but the key can still be set.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)
    If dfi Is Nothing Then Return

    Dim o As Object = Nothing
    Dim ofv As DataFormFieldValue = Nothing

    o = Nothing
    ofv = Nothing
    If dfi.TryGetValue("BUSINESSPROCESSOUTPUTTEMPLATES", ofv) Then
      If ofv IsNot Nothing Then
        o = ofv.Value
        If o IsNot Nothing Then
          If o IsNot DBNull.Value Then
            ' Items is bound at run time on the field's object, which is why the file uses Option
            ' Strict Off. If that object has no such member, the call throws.
            o = o.Items
            If o IsNot Nothing Then
              Dim lst As New List(Of BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM)
              Dim fd As BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM
              ' Each child DataFormItem becomes one row in the same position. Two children give an
              ' array of length two.
              For Each dfid As DataFormItem In DirectCast(o, IEnumerable)
                fd = New BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM()
                fd.SetValues(dfid)
                lst.Add(fd)
              Next
              o = lst.ToArray()
              Me.BUSINESSPROCESSOUTPUTTEMPLATES = DirectCast(o, BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM())
            End If
          End If
        End If
      End If
    End If

    ' This is Guid.Empty at first, but it is copied into TABLEKEY only when the try succeeds.
    Dim TABLEKEY_gv As Guid = Nothing
    If dfi.TryGetValueForPropertyAssignment("TABLEKEY", TABLEKEY_gv) Then
      Me.TABLEKEY = TABLEKEY_gv
    End If
  End Sub

  ''' <summary>
  ''' The template array is written first, then the key. A Nothing array passes Nothing, and an
  ''' empty array passes a zero-length DataFormItem array.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi As DataFormItem = New DataFormItem()

    Dim o As Object = Nothing
    o = Me.BUSINESSPROCESSOUTPUTTEMPLATES
    If o IsNot Nothing Then
      If o IsNot DBNull.Value Then
        Dim lst As List(Of DataFormItem) = New List(Of DataFormItem)()
        Dim dfid As DataFormItem
        Dim i As BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM
        For Each i In DirectCast(o, IEnumerable)
          dfid = i.BuildDataFormItemForSave()
          lst.Add(dfid)
        Next
        o = lst.ToArray()
      End If
    End If
    dfi.SetValueIfNotNull("BUSINESSPROCESSOUTPUTTEMPLATES", o)

    o = Me.TABLEKEY
    dfi.SetValueIfNotNull("TABLEKEY", o)
    Return dfi
  End Function

  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
    SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' Each row is read and written by its own SetValues and BuildDataFormItemForSave. The outer
  ''' class calls these for every element.
  ''' </summary>
  Public NotInheritable Class BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM

    ''' <summary>
    ''' A Nullable Boolean lets a row tell the difference between "not sent" and False. When the
    ''' flag is unset, saving boxes it to Nothing.
    ''' </summary>
    Private _ISSELECTED As System.Nullable(Of Boolean)
    Public Property ISSELECTED() As System.Nullable(Of Boolean)
      Get
        Return _ISSELECTED
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _ISSELECTED = value
      End Set
    End Property

    Private _BUSINESSPROCESSOUTPUTTEMPLATEID As System.Nullable(Of System.Guid)
    Public Property BUSINESSPROCESSOUTPUTTEMPLATEID() As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESSPROCESSOUTPUTTEMPLATEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _BUSINESSPROCESSOUTPUTTEMPLATEID = value
      End Set
    End Property

    Private _WORDTEMPLATEID As System.Nullable(Of System.Guid)
    Public Property WORDTEMPLATEID() As System.Nullable(Of System.Guid)
      Get
        Return _WORDTEMPLATEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _WORDTEMPLATEID = value
      End Set
    End Property

    Private _NAME As String
    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property

    Private _RECORDS As String
    Public Property RECORDS() As String
      Get
        Return _RECORDS
      End Get
      Set(ByVal value As String)
        _RECORDS = value
      End Set
    End Property

    ''' <summary>
    ''' Every field is copied only if its try succeeds, so fields missing from the item leave the
    ''' row's properties as Nothing. The Boolean local starts as False, and the Guid locals start as
    ''' Guid.Empty.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim o As Object = Nothing
      Dim ofv As DataFormFieldValue = Nothing

      Dim ISSELECTED_bv As Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("ISSELECTED", ISSELECTED_bv) Then
        Me.ISSELECTED = ISSELECTED_bv
      End If

      Dim BUSINESSPROCESSOUTPUTTEMPLATEID_gv As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSOUTPUTTEMPLATEID", BUSINESSPROCESSOUTPUTTEMPLATEID_gv) Then
        Me.BUSINESSPROCESSOUTPUTTEMPLATEID = BUSINESSPROCESSOUTPUTTEMPLATEID_gv
      End If

      Dim WORDTEMPLATEID_gv As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("WORDTEMPLATEID", WORDTEMPLATEID_gv) Then
        Me.WORDTEMPLATEID = WORDTEMPLATEID_gv
      End If

      Dim NAME_sv As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", NAME_sv) Then
        Me.NAME = NAME_sv
      End If

      Dim RECORDS_sv As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECORDS", RECORDS_sv) Then
        Me.RECORDS = RECORDS_sv
      End If
    End Sub

    ''' <summary>
    ''' The field order matches SetValues. Any Nullable without a value, and any Nothing string,
    ''' reaches SetValueIfNotNull as Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi = New DataFormItem()
      Dim o As Object = Nothing
      o = Me.ISSELECTED
      dfi.SetValueIfNotNull("ISSELECTED", o)
      o = Me.BUSINESSPROCESSOUTPUTTEMPLATEID
      dfi.SetValueIfNotNull("BUSINESSPROCESSOUTPUTTEMPLATEID", o)
      o = Me.WORDTEMPLATEID
      dfi.SetValueIfNotNull("WORDTEMPLATEID", o)
      o = Me.NAME
      dfi.SetValueIfNotNull("NAME", o)
      o = Me.RECORDS
      dfi.SetValueIfNotNull("RECORDS", o)
      Return dfi
    End Function

  End Class

End Class
End Namespace
