' Carries a batch workflow add form between typed properties and the DataFormItem exchanged with
' the DorveTec web API, and provides shared helpers to load it. BatchWorkflowAddForm.LoadData
' builds a load request tagged with SpecId and asks DataFormServices for a typed
' BatchWorkflowAddFormData. That data class reads fields through SetValues and writes them back
' through ToDataFormItem. DataFormInstanceID on the data class returns the same SpecId, which ties
' the two classes to one form.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BatchWorkflow

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchWorkflowAddFormData
    Inherits AddFormData

    ''' <summary>
    ''' Returns the DataForm Spec ID this FormData expects to process.
    ''' </summary>
    ''' <remarks>DataForm spec ID is Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm</remarks>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return BatchWorkflowAddForm.SpecId
      End Get
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Properties are filled only when the reply and its DataFormItem are both present; otherwise
    ''' the instance keeps its initial values.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New()

      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()

      SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()

      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each field is copied only when it is present, so a missing field keeps its current value.
    ''' Here EXCEPTIONBATCHNUMBERCODE is kept as a plain Byte? rather than an enum, so any byte is
    ''' stored unchanged.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If dfi Is Nothing Then Exit Sub

      Dim val As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim stringData As String = Nothing

      stringData = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", stringData) Then
        Me.NAME = stringData
      End If

      Dim guidValue As Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BATCHTYPECATALOGID", guidValue) Then
        Me.BATCHTYPECATALOGID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BATCHNUMBERINGSCHEMEID", guidValue) Then
        Me.BATCHNUMBERINGSCHEMEID = guidValue
      End If

      Dim byteValue As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNUMBERCODE", byteValue) Then
        Me.EXCEPTIONBATCHNUMBERCODE = byteValue
      End If

      Dim booleanValue As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("INCLUDEEXCEPTIONPREFIX", booleanValue) Then
        Me.INCLUDEEXCEPTIONPREFIX = booleanValue
      End If

      stringData = Nothing
      If dfi.TryGetValueForPropertyAssignment("EXCEPTIONPREFIX", stringData) Then
        Me.EXCEPTIONPREFIX = stringData
      End If

    End Sub

    ''' <summary>
    ''' BATCHTYPECATALOGID and BATCHNUMBERINGSCHEMEID have no initializer, so until they are set
    ''' they box to Nothing and are left out of the item. The Byte? and Boolean? fields start at 0
    ''' and False, so they are always written unless cleared.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()

      Dim val As Object = Nothing

      val = Me.NAME
      dfi.SetValueIfNotNull("NAME", val)

      val = Me.BATCHTYPECATALOGID
      dfi.SetValueIfNotNull("BATCHTYPECATALOGID", val)

      val = Me.BATCHNUMBERINGSCHEMEID
      dfi.SetValueIfNotNull("BATCHNUMBERINGSCHEMEID", val)

      val = Me.EXCEPTIONBATCHNUMBERCODE
      dfi.SetValueIfNotNull("EXCEPTIONBATCHNUMBERCODE", val)

      val = Me.INCLUDEEXCEPTIONPREFIX
      dfi.SetValueIfNotNull("INCLUDEEXCEPTIONPREFIX", val)

      val = Me.EXCEPTIONPREFIX
      dfi.SetValueIfNotNull("EXCEPTIONPREFIX", val)

      Return dfi
    End Function

    ''' <summary>
    ''' If you only need to take a subset of fields from the DataFormItem for your custom logic, you can override this method to get just the properties you need.
    ''' It is called from FormData.SetValuesFromDataFormItem(ByVal dataFormItemXml As String).
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    Public Property NAME() As String

    Public Property BATCHTYPECATALOGID() As Guid?

    Public Property BATCHNUMBERINGSCHEMEID() As Guid?

    Public Property EXCEPTIONBATCHNUMBERCODE() As Byte? = 0

    Public Property INCLUDEEXCEPTIONPREFIX() As Boolean? = False

    Public Property EXCEPTIONPREFIX() As String

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchWorkflowAddForm

    ''' <summary>
    ''' Shared and read-only; SpecId returns it, and every load request built in this class uses it.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Private Sub New()
      ' hide default constructor to prevent instantiation
    End Sub

    ''' <summary>
    ''' Required. Static property will generate the Specification ID - call this when you wish to get data for an edit form.
    ''' </summary>
    ''' <remarks>DataForm spec ID is Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflow.BatchWorkflowAddForm</remarks>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Returns a request for this form's spec, which can then be passed to the two-argument
    ''' LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds the default request and hands it to the overload below, so both LoadData paths end in
    ''' the same GetFormData call.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BatchWorkflowAddFormData
      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      Return BatchWorkflowAddForm.LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Passes the provider and request to DataFormServices.GetFormData and returns its result typed
    ''' as BatchWorkflowAddFormData.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
      As BatchWorkflowAddFormData
      Return DataFormServices.GetFormData(Of BatchWorkflowAddFormData)(provider, request)
    End Function

  End Class

End Namespace
