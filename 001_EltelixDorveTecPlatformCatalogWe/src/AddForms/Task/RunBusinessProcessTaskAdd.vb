' Loads and saves the data behind an add form that carries task spec XML, a list of system role
' rows and a business process record type id. RunBusinessProcessTaskAdd has only shared helpers.
' They build a load request tagged with the form's spec id, set the context record, and let
' DataFormServices.GetFormData produce a RunBusinessProcessTaskAddData. That object's constructors
' feed the reply's DataFormItem into SetValues. Saving runs the other way: ToDataFormItem builds a
' fresh DataFormItem from the properties, and each nested role row turns itself into its own
' DataFormItem. Option Strict is off because the role list is read through late binding.
Option Explicit On
Option Strict Off

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Task

  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class RunBusinessProcessTaskAdd
  
    ''' <summary>
    ''' Identifies the form spec on the server. DataFormInstanceID returns this same value, so load
    ''' requests and the data object point at one spec.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{449e7d3d-5274-4fa9-bef6-338774849c67}")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
  
    ''' <summary>
    ''' The constructor is private and does nothing beyond the base call, so the class is used only
    ''' through its shared members.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub
  
    Public Shared Function CreateLoadRequest(ByVal provider as DorveTecWebServiceProvider)As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The context record id is copied onto a new request before the general overload sends it, so
    ''' the form loads in the context of that record.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider as DorveTecWebServiceProvider, ByVal contextRecordId as String) As RunBusinessProcessTaskAddData
      Dim lreq As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      lreq.ContextRecordID = contextRecordId
      Return LoadData(provider, lreq)
    End Function
    
    Public Shared Function LoadData(ByVal provider as DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RunBusinessProcessTaskAddData
      ' GetFormData is generic over the data class, and the type argument decides which class the
      ' reply is turned into.
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RunBusinessProcessTaskAddData)(provider, request)
    End Function
    
  End Class
  
  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class RunBusinessProcessTaskAddData
    Inherits AddFormData
    
    Private _TASKSPECXML As String
    ''' <summary>
    ''' This is a public array, not a property. SetValues replaces it wholesale, and it stays
    ''' Nothing when the reply has no usable SYSTEMROLELIST.
    ''' </summary>
    Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
    Private _BUSINESSPROCESSRECORDTYPEID As System.Nullable(Of System.Guid)
    
 
    Public Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Only the reply is read. A Nothing reply, or a reply without a DataFormItem, leaves every
    ''' property at its default.
    ''' </summary>
    Friend Sub New(ByVal reply as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New()
    
      If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()
      SetValues(dfi)
    End Sub
    
    ''' <summary>
    ''' Hands the XML text to the inherited string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.new()
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    
    
    Public Property TASKSPECXML As String
      Get
        Return _TASKSPECXML
      End Get
      Set
        _TASKSPECXML = value
      End Set
    End Property
  
    Public Property BUSINESSPROCESSRECORDTYPEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESSPROCESSRECORDTYPEID
      End Get
      Set
        _BUSINESSPROCESSRECORDTYPEID = value
      End Set
    End Property
  
    
    ''' <summary>
    ''' Returns the spec id of RunBusinessProcessTaskAdd, tying this data object to that form.
    ''' </summary>
    Public overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return RunBusinessProcessTaskAdd.SpecId
      End Get
    End Property
    
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each known field from the item onto the properties. A field whose Try call returns
    ''' False leaves its property as it was, so a second call overlays values rather than resetting
    ''' them.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If
      
      Dim v As DataFormFieldValue
      Dim datevalue As System.Nullable(Of DateTime)
      
      Dim objResult As Object = Nothing
      v = Nothing
      
      Dim strResult As String
      strResult = Nothing
      
      Dim guidResult As System.Guid
      	
      strResult = Nothing
      If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", strResult) Then
      	Me.TASKSPECXML = strResult
      End If
      
      objResult = Nothing
      v = Nothing
      ' The list field arrives as a value whose Items hold one DataFormItem per row. A missing
      ' field, Nothing, DBNull or Nothing Items each leave SYSTEMROLELIST unchanged.
      If dfi.TryGetValue("SYSTEMROLELIST", v) Then
        If (Not v Is Nothing) Then
          objResult = v.Value
          If (Not objResult Is Nothing AndAlso Not objResult Is System.DBNull.Value) Then
            ' Items is resolved by late binding on an Object, which compiles only because Option
            ' Strict is off.
            objResult = objResult.Items
            If objResult IsNot Nothing Then
              Dim tmpList As List(Of SYSTEMROLELIST_DATAITEM) = New List(Of SYSTEMROLELIST_DATAITEM)()
              Dim tmpDataItem As DataFormItem
              Dim tmpDataFormItemPresenter As SYSTEMROLELIST_DATAITEM
              ' Rows keep their incoming order. Each element is converted to DataFormItem at run
              ' time, so an element of another type raises InvalidCastException. An empty Items
              ' yields an empty array, not Nothing.
              For Each tmpDataItem In CType(objResult, IEnumerable)
                tmpDataFormItemPresenter = New SYSTEMROLELIST_DATAITEM()
                tmpDataFormItemPresenter.SetValues(tmpDataItem)
                tmpList.Add(tmpDataFormItemPresenter)
              Next
              objResult = tmpList.ToArray()
              Me.SYSTEMROLELIST = CType(objResult, SYSTEMROLELIST_DATAITEM())
            End If
          End If
        End If
      End If
      
      guidResult = System.Guid.Empty
      ' A Guid found in the item is stored in the Nullable property. When the field is absent, the
      ' property keeps its prior value, which is Nothing on a fresh object.
      If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSRECORDTYPEID", guidResult) Then
        Me.BUSINESSPROCESSRECORDTYPEID = guidResult
      End If
      
      
    End Sub
    
    ''' <summary>
    ''' Writes only TASKSPECXML and SYSTEMROLELIST. BUSINESSPROCESSRECORDTYPEID is filled by
    ''' SetValues but is not written into this item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem()
      Dim objValue As Object = Nothing
      
      objValue = Me.TASKSPECXML
      	dfi.SetValueIfNotNull("TASKSPECXML", objValue)
      objValue = Me.SYSTEMROLELIST
      ' Each role row becomes its own DataFormItem, in array order. A Nothing element would raise
      ' NullReferenceException when its method is called. If the list itself is Nothing, objValue
      ' is still Nothing when it is passed on.
      If (Not objValue Is Nothing AndAlso Not objValue Is System.DBNull.Value) Then 
        Dim addFormDfiList As List(Of DataFormItem) = New List(Of DataFormItem)()
        For Each dataItem As SYSTEMROLELIST_DATAITEM In CType(objValue, Array)
          Dim result As DataFormItem = dataItem.BuildDataFormItemForSave()
          addFormDfiList.Add(result)
        Next
        objValue = addFormDfiList.ToArray()
      End If
      dfi.SetValueIfNotNull("SYSTEMROLELIST", objValue)
      
      return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub
    
  ''' <summary>
  ''' One row of the system role list. It is filled and serialized only through the outer class's
  ''' SetValues and BuildDataFormItemForSave.
  ''' </summary>
  Public NotInheritable Class SYSTEMROLELIST_DATAITEM
      
    Private _ID As System.Nullable(Of System.Guid)
    Private _NAME As String
    Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' Both flags start as False rather than Nothing, so a row that never receives them still holds
    ''' a value.
    ''' </summary>
    Private _GRANTORDENY As System.Nullable(Of Boolean) = False
    Private _DISPLAYONHOMEPAGE As System.Nullable(Of Boolean) = False
        
    Public Property ID As System.Nullable(Of System.Guid)
      Get
        Return _ID
      End Get
      Set
        _ID = value
      End Set
    End Property
  
    Public Property NAME As String
      Get
        Return _NAME
      End Get
      Set
        _NAME = value
      End Set
    End Property
  
    Public Property SYSTEMROLEID As System.Nullable(Of System.Guid)
      Get
        Return _SYSTEMROLEID
      End Get
      Set
        _SYSTEMROLEID = value
      End Set
    End Property
  
    Public Property GRANTORDENY As System.Nullable(Of Boolean)
      Get
        Return _GRANTORDENY
      End Get
      Set
        _GRANTORDENY = value
      End Set
    End Property
  
    Public Property DISPLAYONHOMEPAGE As System.Nullable(Of Boolean)
      Get
        Return _DISPLAYONHOMEPAGE
      End Get
      Set
        _DISPLAYONHOMEPAGE = value
      End Set
    End Property
  
    
    ''' <summary>
    ''' Expects a non-Nothing item. Unlike the outer SetValues it has no Nothing check, so a Nothing
    ''' item raises NullReferenceException at the first lookup.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      
      Dim v As DataFormFieldValue
      Dim datevalue As System.Nullable(Of DateTime)
      
      Dim objResult As Object = Nothing
      v = Nothing
      
      Dim strResult As String
      strResult = Nothing
      
      Dim guidResult As System.Guid
      	
      guidResult = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ID", guidResult) Then
        Me.ID = guidResult
      End If
        
      strResult = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", strResult) Then
      	Me.NAME = strResult
      End If
      
      guidResult = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidResult) Then
        Me.SYSTEMROLEID = guidResult
      End If
      
			Dim boolResult As Boolean
      boolResult = False
      ' A found Boolean is stored in the Nullable property; a missing field leaves the False
      ' default in place.
      If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", boolResult) Then
        Me.GRANTORDENY = boolResult
      End If
      boolResult = False
      If dfi.TryGetValueForPropertyAssignment("DISPLAYONHOMEPAGE", boolResult) Then
        Me.DISPLAYONHOMEPAGE = boolResult
      End If
        
    End Sub
    
    
    ''' <summary>
    ''' Only ID, SYSTEMROLEID and DISPLAYONHOMEPAGE are written; NAME and GRANTORDENY are read by
    ''' SetValues but not included. DISPLAYONHOMEPAGE defaults to False, so it has a value to pass
    ''' even when it was never loaded.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem()
      Dim objValue As Object = Nothing
      
      objValue = Me.ID
      	dfi.SetValueIfNotNull("ID", objValue)
      objValue = Me.SYSTEMROLEID
      	dfi.SetValueIfNotNull("SYSTEMROLEID", objValue)
      objValue = Me.DISPLAYONHOMEPAGE
      	dfi.SetValueIfNotNull("DISPLAYONHOMEPAGE", objValue)
      
      return dfi
    End Function

    End Class
    
  End Class
  
End Namespace
