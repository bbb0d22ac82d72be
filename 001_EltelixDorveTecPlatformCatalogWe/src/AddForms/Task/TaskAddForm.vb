' Loads and saves the data behind an add form whose only field is task spec XML. TaskAddForm holds
' shared helpers that build a load request tagged with the form's spec id and pass it to
' DataFormServices.GetFormData, which produces a TaskAddFormData. That object reads TASKSPECXML
' from the reply through SetValues and writes it back through ToDataFormItem.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Task

  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class TaskAddForm
  
    ''' <summary>
    ''' The data class's DataFormInstanceID returns this spec id, which links that class to this
    ''' form.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{449e7d3d-5274-4fa9-bef6-338774849c66}")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
  
    ''' <summary>
    ''' The constructor is private, so callers reach the form only through the shared helpers.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub
  
    Public Shared Function CreateLoadRequest(ByVal provider as DorveTecWebServiceProvider)As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' No ContextRecordID is set, so the request carries only the spec id.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider as DorveTecWebServiceProvider) As TaskAddFormData
      Dim lreq As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      Return LoadData(provider, lreq)
    End Function
    
    Public Shared Function LoadData(ByVal provider as DorveTecWebServiceProvider,  _
                                    ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As TaskAddFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of TaskAddFormData)(provider, request)
    End Function
    
  End Class
  
  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class TaskAddFormData
    Inherits AddFormData
    
    Private _TASKSPECXML As String
    
 
    Public Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Only the reply is read. With no reply or no DataFormItem, the object keeps its defaults.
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
  
    
    Public overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return TaskAddForm.SpecId
      End Get
    End Property
    
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Returns early on Nothing. A missing TASKSPECXML field leaves the property unchanged.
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
      
        	
      strResult = Nothing
      If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", strResult) Then
      	Me.TASKSPECXML = strResult
      End If
      
    End Sub
    
    ''' <summary>
    ''' Builds a new item on each call, so later edits to the returned item do not flow back into
    ''' this object.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem()
      Dim objValue As Object = Nothing
      
      objValue = Me.TASKSPECXML
      	dfi.SetValueIfNotNull("TASKSPECXML", objValue)
      
      return dfi
    End Function

    ''' <summary>
    ''' Routes the base class's item-based entry point into the same SetValues used by the
    ''' constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub
    
    
  End Class
  
End Namespace
