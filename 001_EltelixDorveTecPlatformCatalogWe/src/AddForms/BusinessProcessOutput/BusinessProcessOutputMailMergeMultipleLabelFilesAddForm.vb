' Maps the form that picks several output templates for a mail-merge label run onto a typed
' object, and back again. The first class only holds the form's spec id and loads it:
' CreateLoadRequest builds a request for that id, and LoadData passes it to
' DataFormServices.GetFormData to get a filled data object. The data class reads a DataFormItem
' into a public array of template rows and writes that array back out for saving. Each row copies
' its three fields in and out by field name. The Items lookup on a plain Object is late-bound, so
' it needs Option Strict Off.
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
''' Its constructor is private, so the class is only a holder for shared members. Every call goes
''' through the one spec id below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddForm

  Private Sub New()
  End Sub

  ''' <summary>
  ''' DataFormInstanceID on the data class returns this same value, so a loaded object and a saved
  ''' one name the same form.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("d452e35d-854a-4140-b1b4-8fe699af06bf")

  Public Shared ReadOnly Property SpecId() As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' A caller can change the returned request before giving it to the two-argument LoadData. The
  ''' one-argument overload skips that step.
  ''' </summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData
    Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData
    Return DataFormServices.GetFormData(Of BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)(provider, request)
  End Function

End Class

''' <summary>
''' Values move in through SetValues, from any constructor or from SetValuesFromDataFormItem. They
''' move out through ToDataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

  ''' <summary>
  ''' This stays Nothing until SetValues finds the field or a caller sets it. When saving, Nothing
  ''' and an empty array are treated differently.
  ''' </summary>
  Public BUSINESSPROCESSOUTPUTTEMPLATES As BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM()

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' If the reply or its DataFormItem is Nothing, nothing is read and the object keeps its
  ''' defaults.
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
  ''' The string overload of SetValuesFromDataFormItem comes from the base class. Only the
  ''' DataFormItem overload is overridden here.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
    Get
      Return BusinessProcessOutputMailMergeMultipleLabelFilesAddForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' The array is replaced only when the field is present, is not Nothing or DBNull, and its Items
  ''' is not Nothing. In any other case the old array stays. For example, a field holding two child
  ''' items gives a new two-element array.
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
            ' Items is looked up at run time on whatever object the field holds. If that object
            ' has no Items member, the call throws.
            o = o.Items
            If o IsNot Nothing Then
              Dim lst As New List(Of BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM)
              Dim fd As BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM
              ' Rows are built in the order they are listed, so array index i holds the i-th child
              ' item.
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
  End Sub

  ''' <summary>
  ''' If the array is Nothing, o stays Nothing when it reaches SetValueIfNotNull. An empty array
  ''' becomes an empty DataFormItem array.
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

    Return dfi
  End Function

  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
    SetValues(dataFormItem)
  End Sub

  Public NotInheritable Class BUSINESSPROCESSOUTPUTTEMPLATES_DATAITEM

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

    ''' <summary>
    ''' A property is set only when TryGetValueForPropertyAssignment succeeds. A key that is missing
    ''' leaves that property as it was. The local Guid starts as Guid.Empty but is copied only on
    ''' success.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim o As Object = Nothing
      Dim ofv As DataFormFieldValue = Nothing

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
    End Sub

    ''' <summary>
    ''' Boxing a Nullable(Of Guid) that has no value gives Nothing, so an unset id reaches
    ''' SetValueIfNotNull as Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi = New DataFormItem()
      Dim o As Object = Nothing
      o = Me.BUSINESSPROCESSOUTPUTTEMPLATEID
      dfi.SetValueIfNotNull("BUSINESSPROCESSOUTPUTTEMPLATEID", o)
      o = Me.WORDTEMPLATEID
      dfi.SetValueIfNotNull("WORDTEMPLATEID", o)
      o = Me.NAME
      dfi.SetValueIfNotNull("NAME", o)
      Return dfi
    End Function

  End Class

End Class
End Namespace
