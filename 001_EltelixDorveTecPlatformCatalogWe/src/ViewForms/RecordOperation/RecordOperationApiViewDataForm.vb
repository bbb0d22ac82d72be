Namespace ViewForms.RecordOperation
  <System.CodeDom.Compiler.GeneratedCode("PrireRixWeb", "2010.7.1.0")>
  Public NotInheritable Class RecordOperationApiViewDataForm


    ''' <summary>
    ''' Every member is Shared, and the private constructor stops callers from creating instances.
    ''' </summary>
    Private Sub New()
      'This class cannot be instantiated
    End Sub
    ''' <summary>
    ''' Represents the ID of the metadata for this data form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Returns a new <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> that, when submitted successfully, will load an instance of this data form.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      ' Each call returns a new request bound to this form's SpecId. The caller fills in RecordID
      ' before submitting it.
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    ''' Loads an instance of this data form for the specified record ID.
    ''' </summary>
    ''' <seealso cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)"></seealso>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RecordOperationApiViewDataFormData
      ' The record ID is checked before any request is built, so a rejected ID stops here.
      Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RecordOperationApiViewDataForm.CreateRequest(provider)
      ' The request is bound to the form first, then given the record, then sent through the
      ' request overload.
      request.RecordID = recordId
      Return LoadData(provider, request)
    End Function
    ''' <summary>
    ''' Creates and returns a new <see cref="RecordOperationApiViewDataFormData" /> object from the results of a successful outcome of calling <see cref="RecordOperationApiViewDataForm.LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)" />.
    ''' </summary>
    ''' <seealso cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,String)"></seealso>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RecordOperationApiViewDataFormData
      ' Use this overload when a request from CreateRequest needs more than a record ID. The
      ' generic argument selects the data type that receives the reply.
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RecordOperationApiViewDataFormData)(provider, request)
    End Function

  End Class
End Namespace
